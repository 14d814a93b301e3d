Imports UI.Common
Imports System.Windows.Forms
Imports Business.Maintenance.TO
Imports Controller.Menu

''' <summary>
''' MDB更新フォーム
''' </summary>
''' <remarks>MDBの更新を行うフォーム</remarks>
Partial Public Class MDBUpdateForm
    Inherits System.Windows.Forms.Form

    Private mdbUpdateError As Exception = Nothing
    Private trialMasterDataLimitCautionForm As New TrialMasterDataLimitCautionForm()
    ''' <summary>
    ''' This is True only after the Complete state was reached.
    ''' </summary>
    Public hasMDBUpdate As Boolean = False

    Private Delegate Sub myDelegate()
    Private Delegate Sub autoDelegate()

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks>新しいインスタンスを生成するコンストラクター（MDBUpdateForm。自身）</remarks>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' 自動開始フラグ付き表示
    ''' </summary>
    ''' <param name="owner">オーナー</param>
    ''' <param name="autoStart">自動開始フラグ</param>
    ''' <returns>ダイアログの結果</returns>
    ''' <remarks>（MDBアップデートフォームを表示し、表示結果ダイアログの結果を返す）</remarks>
    Overloads Function ShowDialog(ByVal owner As IWin32Window, ByVal autoStart As Boolean) As DialogResult
        ' Clearing the error keeps an exception from a previous run from being shown again.
        mdbUpdateError = Nothing
        If autoStart Then
            Me.TopMost = True
            Dim myThread As New System.Threading.Thread _
            (New System.Threading.ThreadStart(AddressOf AutoStartDelegate))
            myThread.Start()
            ' The auto-start dialog has no owner, and its result is discarded.
            ShowDialog()
        Else
            Return ShowDialog(owner)
        End If
        ' The auto-start path always returns None, so callers read hasMDBUpdate instead.
        Return DialogResult.None
    End Function

    ''' <summary>
    ''' SQLダウンロードをバックグラウンドで実行する
    ''' </summary>
    ''' <remarks>別スレッドから呼ばれる関数。クロススレッドアクセスを回避している。
    ''' 自動開始の場合（AutoStart()メソッド）にこの関数に入る</remarks>
    Private Sub AutoStartDelegate()
        ' InvokeRequired turns True only once ShowDialog has created the window handle and noted its
        ' thread. Under Mono, IsHandleCreated is True a little earlier, while InvokeRequired is still False.
        Do Until Me.InvokeRequired : System.Threading.Thread.Sleep(10) : Loop
        If Me.InvokeRequired Then
            ' AutoStart blocks in the SetMessage loop, so it is queued onto the UI thread and runs
            ' once the modal dialog is pumping messages.
            Me.BeginInvoke(New autoDelegate(AddressOf AutoStart))
        Else
            AutoStart()
        End If
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' This repeats btn_Start_Click, so both must be kept in step.
    ''' </summary>
    Private Sub AutoStart()

        '砂時計表示
        Me.Cursor = Cursors.WaitCursor

        '初期化
        prg_Count.Value = 0

        lbl_Message1.ForeColor = Color.Black
        lbl_Message2.ForeColor = Color.Black

        '開始ボタンを押下不可に
        btn_Start.Enabled = False
        ' Exit stays disabled until a final state re-enables it. With ControlBox off, it is the
        ' only way to close the form.
        btn_Exit.Enabled = False

        'MDB更新
        Dim myThread As New System.Threading.Thread(AddressOf Me.UpdateMDB)
        '処理の優先度を低下
        myThread.Priority = Threading.ThreadPriority.BelowNormal
        '実行
        myThread.Start()

        Dim menuController As New MenuController()
        Dim result As MDBUpdateResult = menuController.GetMDBUpdateResult()

        '処理の終了を待機
        SetMessage(myThread, result)

        'Windows標準に戻す
        Me.Cursor = Cursors.Default
        '例外が発生していたらメッセージを表示
        If mdbUpdateError IsNot Nothing Then
            MessageBoxViewer.ShowErrorDialog(mdbUpdateError)
        End If
    End Sub

    ''' <summary>
    ''' プログレスバーのカウントアップ
    ''' </summary>
    ''' <param name="result">更新結果</param>
    ''' <remarks>現在の数値を、MDB更新実行数で割った数を100倍しプログレスバーの値に代入する</remarks>
    Private Sub CountUpProgress(result As MDBUpdateResult)
        ' ProgressBar.Value is an Integer from 0 to 100, so the quotient is rounded to an integer.
        ' For example, 3 of 8 statements gives 37.5, which VB rounds to even, storing 38.
        prg_Count.Value = result.GetCompleteSqlCount / result.GetExecutableSqlCount * 100
    End Sub

    ''' <summary>
    ''' 開始ボタン押下処理
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベントハンドラ</param>
    ''' <remarks>SQLダウンロードをバックグラウンドで実行する
    ''' 手動開始の場合にこの関数に入る</remarks>
    Private Sub btn_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Start.Click
        '砂時計表示
        Me.Cursor = Cursors.WaitCursor

        '初期化
        prg_Count.Value = 0

        lbl_Message1.ForeColor = Color.Black
        lbl_Message2.ForeColor = Color.Black

        '開始ボタンを押下不可に
        btn_Start.Enabled = False
        btn_Exit.Enabled = False

        'MDB更新
        Dim myThread As New System.Threading.Thread(AddressOf Me.UpdateMDB)
        '処理の優先度を低下
        myThread.Priority = Threading.ThreadPriority.BelowNormal
        '実行
        myThread.Start()

        Dim menuController As New MenuController()
        Dim result As MDBUpdateResult = menuController.GetMDBUpdateResult()

        '処理の終了を待機
        SetMessage(myThread, result)

        'Windows標準に戻す
        Me.Cursor = Cursors.Default
        '例外が発生していたらメッセージを表示
        If mdbUpdateError IsNot Nothing Then
            MessageBoxViewer.ShowErrorDialog(mdbUpdateError)
        End If

    End Sub

    ''' <summary>
    ''' MDB更新結果に応じてメッセージを表示し、ボタンを制御する
    ''' </summary>
    ''' <param name="mdbUpdateThread">スレッド</param>
    ''' <param name="result">MDB更新結果</param>
    ''' <remarks>MDB更新結果を0.1秒ごとに参照し、
    ''' 「実行中」なら処理中を画面表示し、プログレスバーをカウントアップする。
    ''' 「完了」「不要」「失敗」ならメッセージを表示し、終了ボタンを押下可能にする。</remarks>
    Private Sub SetMessage(mdbUpdateThread As System.Threading.Thread, result As MDBUpdateResult)
        ' This loop runs on the UI thread, and DoEvents keeps the dialog painting while it polls
        ' every 100 ms. It returns only on Complete, Cancel or Failure. Compare and Download leave
        ' the display unchanged.
        Do
            Application.DoEvents()
            System.Threading.Thread.Sleep(100)
            Select Case result.GetUpdateState()
                Case MDBUpdateState.Compare
                Case MDBUpdateState.Download
                Case MDBUpdateState.Execute
                    lbl_Message1.Text = "ＭＤＢ更新中です。"
                    lbl_Message2.Text = "しばらくお待ちください。"

                    Call CountUpProgress(result)

                    btn_Exit.Enabled = False
                    ' Reset here so the flag cannot stay True while an update is still running.
                    hasMDBUpdate = False
                Case MDBUpdateState.Complete
                    lbl_Message1.Text = "ＭＤＢ更新が完了しました。"
                    lbl_Message2.Text = "終了ボタンを押してください。"
                    prg_Count.Value = 100
                    btn_Exit.Enabled = True
                    hasMDBUpdate = True
                    Exit Sub
                Case MDBUpdateState.Cancel
                    lbl_Message1.Text = "ＭＤＢ更新は必要ありません。"
                    lbl_Message2.Text = "終了ボタンを押してください。"
                    prg_Count.Value = 100
                    btn_Exit.Enabled = True
                    hasMDBUpdate = False
                    Exit Sub
                Case MDBUpdateState.Failure
                    lbl_Message1.Text = "ＭＤＢ更新に失敗しました。"
                    lbl_Message2.Text = "管理者に問い合わせてください。"
                    lbl_Message1.ForeColor = Color.Red
                    lbl_Message2.ForeColor = Color.Red
                    prg_Count.Value = 100
                    btn_Exit.Enabled = True
                    hasMDBUpdate = False
                    Exit Sub

            End Select

        Loop

    End Sub

    ''' <summary>
    ''' 終了ボタン押下
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベントハンドラ</param>
    Private Sub btn_Exit_Click(sender As Object, e As EventArgs) Handles btn_Exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' MDB更新
    ''' </summary>
    ''' <remarks>MDBの更新を行う</remarks>
    Private Sub UpdateMDB()
        Try
            Dim menuController As New MenuController()
            'MDB更新
            menuController.UpdateMDB()
            ' Invoke runs DoTimeLimitCheck on the UI thread because it closes the form and shows
            ' dialogs. It is reached only when UpdateMDB did not throw.
            Invoke(New myDelegate(AddressOf DoTimeLimitCheck))
        Catch ex As Exception
            ' The worker thread stores the exception here, and the UI thread shows it after
            ' SetMessage returns.
            mdbUpdateError = ex
        End Try
    End Sub

    ''' <summary>
    ''' 残り期間表示
    ''' </summary>
    Private Sub DoTimeLimitCheck()

        Dim menuController As New MenuController()
        Dim args(0) As String
        args(0) = Util.DateUtil.ToJapaneseDate(menuController.GetTsdYmd())
        Dim id As Integer = menuController.DoTimeLimitCheck()
        ' Zero means the remaining period has run out (IKI019), and a positive value means some
        ' period remains (IKI020). For a negative value no message is shown and the form stays
        ' visible. The form is closed, not hidden: under Mono a hidden modal form leaves the
        ' windows it disabled disabled.
        If id = 0 Then
            Me.Close()
            '残り期間が０まで来た時
            If MessageBoxViewer.ShowDialog("IKI019", args) = Windows.Forms.DialogResult.OK Then
                Me.ActiveControl = btn_Exit
            End If
        ElseIf id > 0 Then
            '残り期間がある時
            Me.Close()
            If MessageBoxViewer.ShowDialog("IKI020", args) = Windows.Forms.DialogResult.OK Then
                Me.ActiveControl = btn_Exit
            End If
        End If

    End Sub

End Class

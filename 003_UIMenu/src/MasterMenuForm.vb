' Provides the master-maintenance menu, which opens the import, service-code and specific-code
' screens and switches a trial unit master on or off. On load, it reads menu and master
' controllers to decide whether the on/off toggle is shown and whether the specific-code button
' may be used. A toggle click confirms with the user and starts a background thread that moves
' masters through ServiceMasterController. The UI thread then polls an update-result flag until it
' reads 1 or 2. The form field tryError is shared: the worker writes it and the UI reports it.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Threading
Imports UI.KYU
Imports UI.SAI
Imports UI.KEA
Imports UI.SND
Imports UI.JGS
Imports UI.RYS
Imports UI.HKN
Imports UI.ITC
Imports UI.NEN
Imports UI.TOK
Imports UI.MAINTE
Imports UI.Master
Imports UI.SCR

Public Class MasterMenuForm


    ''' <summary>
    ''' Written by the worker threads when their controller call throws; the polling loops log and
    ''' show it when the result flag reads 2.
    ''' </summary>
    Private tryError As Exception = New Exception()
    ''' <summary>
    ''' Handed to the service and specific master screens so they get the same instance.
    ''' </summary>
    Private commInfo As CommonInfo = New CommonInfo()

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    Private Sub btn_Back_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Back.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each navigation handler shows the next screen with this menu's owner as its owner, then
    ''' closes the menu and hides the owner. Owner is read again after Close, so the hide comes
    ''' last.
    ''' </summary>
    Private Sub btn_ImportMaster_Click(sender As Object, e As EventArgs) Handles btn_ImportMaster.Click
        Me.Cursor = Cursors.WaitCursor
        Dim importMaster As ImportMasterControl = New ImportMasterControl()
        importMaster.Show(Me.Owner)
        Me.Cursor = Cursors.Default
        Me.Close()
        Me.Owner.Hide()
    End Sub

    Private Sub btn_ServiceMaster_Click(sender As Object, e As EventArgs) Handles btn_ServiceMaster.Click

        Me.Cursor = Cursors.WaitCursor

        ' Unlike the import screen, this screen also receives commInfo and this form.
        Dim serviceMaster As SCR.ServiceMasterControl = New SCR.ServiceMasterControl()
        serviceMaster.Show(Me.Owner, commInfo, Me)

        Me.Cursor = Cursors.Default
        Me.Close()
        Me.Owner.Hide()

    End Sub

    Private Sub btn_TokuteiMaster_Click(sender As Object, e As EventArgs) Handles btn_TokuteiMaster.Click

        Me.Cursor = Cursors.WaitCursor

        Dim specificMaster As TOK.SpecificMasterControl = New TOK.SpecificMasterControl()
        specificMaster.Show(Me.Owner, commInfo, Me)

        Me.Cursor = Cursors.Default
        Me.Close()
        Me.Owner.Hide()

    End Sub

    ''' <summary>
    ''' Sets tooltips, then picks one of three button layouts; any exception is shown and the menu
    ''' closes.
    ''' </summary>
    Private Sub MasterMenuForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            Me.btn_ImportMaster_Tip.SetToolTip(Me.btn_ImportMaster, "介護給付費単位数表標準マスタ、市町村版介護予防・日常生活支援総合事業単位数表マスタを取込みます")
            Me.btn_ServiceMaster_Tip.SetToolTip(Me.btn_ServiceMaster, "介護サービス、総合事業サービスなどのサービスコードと単位数を登録します")
            Me.btn_TokuteiMaster_Tip.SetToolTip(Me.btn_TokuteiMaster, "特定診療、特別療養、特別診療の識別番号と単位数を登録します")

            Dim controller As Controller.Master.ServiceMasterController = New Controller.Master.ServiceMasterController()
            Dim menuController As Controller.Menu.MenuController = New Controller.Menu.MenuController
            '介護保険改正対応（単位数対応）
            Dim isFileExist As Boolean = menuController.IsMdbFileExist
            ' Starts True, so when no mdb file exists the toggle is hidden exactly as when the
            ' controller reports True.
            Dim isTorikomi As Boolean = True
            If isFileExist Then
                isTorikomi = controller.IsSeikiMasterTorigomi
            End If
            ' Example: the file exists and IsSeikiMasterTorigomi returns False, so the Else branch
            ' runs and the toggle stays visible.
            If Not isFileExist Or isTorikomi Then

                Me.btn_ToEnable.Visible = False
                Me.btn_ToDisable.Visible = False
                Me.lbl_BgUnitMaster.Visible = False
                Me.lbl_Back7.Visible = False
                Dim medicalCareController As Controller.Master.MedicalCareMasterController = New Controller.Master.MedicalCareMasterController()

                If medicalCareController.IsImported() Then
                    Me.btn_TokuteiMaster.Enabled = False
                Else
                    Me.btn_TokuteiMaster.Enabled = True
                End If
            Else


                ' The trial master is active: only the disable button is usable, and the
                ' specific-code button is always disabled.
                If controller.IsImportedForTry Then

                    Me.btn_ToEnable.Enabled = False
                    Me.btn_ToEnable.BackgroundImage = My.Resources.Resources.disEnabled
                    Me.btn_ToDisable.Enabled = True
                    Me.btn_ToDisable.BackgroundImage = My.Resources.Resources.enabled
                    Me.lbl_BgUnitMaster.Visible = True
                    Me.lbl_Back7.Visible = True

                    Me.btn_TokuteiMaster.Enabled = False

                Else

                    ' The trial master is inactive: only the enable button is usable, and the
                    ' specific-code button follows MedicalCareMasterController.IsImported, as in
                    ' the hidden-toggle case.
                    Me.btn_ToEnable.Enabled = True
                    Me.btn_ToEnable.BackgroundImage = My.Resources.Resources.enabled
                    Me.btn_ToDisable.Enabled = False
                    Me.btn_ToDisable.BackgroundImage = My.Resources.Resources.disEnabled
                    lbl_BgUnitMaster.Visible = True
                    lbl_Back7.Visible = True
                    Dim medicalCareController As Controller.Master.MedicalCareMasterController = New Controller.Master.MedicalCareMasterController()

                    If medicalCareController.IsImported() Then
                        Me.btn_TokuteiMaster.Enabled = False
                    Else
                        Me.btn_TokuteiMaster.Enabled = True
                    End If

                End If

            End If

        Catch ex As Exception
            MessageBoxViewer.ShowErrorDialog(ex)
            MyClass.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Confirms with a message that carries the management date, then runs MoveSeikiMasterIntoHikae
    ''' off the UI thread and waits for the result flag.
    ''' </summary>
    Private Sub btn_ToEnable_Click(sender As Object, e As EventArgs) Handles btn_ToEnable.Click

        Dim controller As Controller.Menu.MenuController = New Controller.Menu.MenuController()

        Dim parameter As String() = New String(0) {}
        ' The message takes a one-element parameter array holding the date that GetManageTsdYmd
        ' returns, as formatted by ToJapaneseDate.
        parameter(0) = Util.DateUtil.ToJapaneseDate(controller.GetManageTsdYmd())

        Dim result As DialogResult = MessageBoxViewer.ShowDialog("QKC058", parameter)

        If result = DialogResult.Yes Then
            Try

                Me.Cursor = Cursors.WaitCursor

                Dim ServiceMasterController As Controller.Master.ServiceMasterController = New Controller.Master.ServiceMasterController()

                ' Resets the flag before the thread starts, so a 1 or 2 left from an earlier run
                ' cannot end the loop at once.
                ServiceMasterController.SetUpdateResult(0)

                ' Locks every button while the move runs. DoEvents keeps the form repainting, and
                ' this stops a second click from starting another thread.
                ControlButton(False)
                Dim moveSeikiMasterIntoHikaeThread As Thread = New Thread(New ThreadStart(AddressOf Me.MoveSeikiMasterIntoHikae))
                moveSeikiMasterIntoHikaeThread.Priority = ThreadPriority.BelowNormal
                moveSeikiMasterIntoHikaeThread.Start()

                ' Pumps messages and checks the flag every 100 ms. Any value other than 1 or 2
                ' keeps the loop going, so the handler returns only after the worker reports an
                ' outcome.
                Do
                    Application.DoEvents()
                    Thread.Sleep(100)
                    ' 1 means success. ControlButton(True) enables both toggle buttons, so the
                    ' lines after it set the enabled-state pair explicitly.
                    If ServiceMasterController.GetUpdateResult = 1 Then
                        ControlButton(True)
                        Me.btn_ToEnable.Enabled = False
                        Me.btn_ToEnable.BackgroundImage = My.Resources.Resources.disEnabled
                        Me.btn_ToDisable.Enabled = True
                        Me.btn_ToDisable.BackgroundImage = My.Resources.Resources.enabled
                        Me.btn_ToDisable.Focus()
                        ' Clears the flag again so the next toggle starts from 0.
                        ServiceMasterController.SetUpdateResult(0)
                        btn_TokuteiMaster.Enabled = False
                        Me.Cursor = Cursors.Default

                        Dim paramList As String() = New String(0) {}
                        paramList(0) = "有効"
                        MessageBoxViewer.ShowDialog("IKI024", paramList)

                        Exit Do
                    ElseIf ServiceMasterController.GetUpdateResult = 2 Then
                        Util.Logger.LogUtil.WriteLog(tryError, Nothing)
                        MessageBoxViewer.ShowErrorDialog(tryError)
                        ControlButton(True)
                        Me.btn_ToEnable.Enabled = True
                        Me.btn_ToEnable.BackgroundImage = My.Resources.Resources.enabled
                        Me.btn_ToDisable.Enabled = False
                        Me.btn_ToDisable.BackgroundImage = My.Resources.Resources.disEnabled
                        Dim medicalCareController As Controller.Master.MedicalCareMasterController = New Controller.Master.MedicalCareMasterController()
                        If medicalCareController.IsImported() Then
                            btn_TokuteiMaster.Enabled = False
                        Else
                            btn_TokuteiMaster.Enabled = True
                        End If
                        Me.Cursor = Cursors.Default

                        Exit Do
                    End If

                Loop

            Catch ex As Exception
                MessageBoxViewer.ShowErrorDialog(ex)
                Me.Cursor = Cursors.Default

            End Try
        End If

    End Sub

    ''' <summary>
    ''' The reverse of btn_ToEnable_Click: it runs MoveHikaeMasterIntoSeiki. Its confirmation
    ''' message takes no parameters.
    ''' </summary>
    Private Sub btn_ToDisable_Click(sender As Object, e As EventArgs) Handles btn_ToDisable.Click

        Dim result As DialogResult = MessageBoxViewer.ShowDialog("QKC059")

        If result = DialogResult.Yes Then

            Try

                Me.Cursor = Cursors.WaitCursor

                Dim ServiceMasterController As Controller.Master.ServiceMasterController = New Controller.Master.ServiceMasterController()

                ' Same reset as in the enable path. Here the thread is started before the buttons
                ' are locked.
                ServiceMasterController.SetUpdateResult(0)

                Dim moveHikaeMasterIntoSeikiThread As Thread = New Thread(New ThreadStart(AddressOf Me.MoveHikaeMasterIntoSeiki))
                moveHikaeMasterIntoSeikiThread.Priority = ThreadPriority.BelowNormal
                moveHikaeMasterIntoSeikiThread.Start()
                ControlButton(False)
                Do
                    Application.DoEvents()
                    Thread.Sleep(100)
                    If ServiceMasterController.GetUpdateResult = 1 Then
                        ControlButton(True)
                        Me.btn_ToEnable.Enabled = True
                        Me.btn_ToEnable.BackgroundImage = My.Resources.Resources.enabled
                        Me.btn_ToDisable.Enabled = False
                        Me.btn_ToDisable.BackgroundImage = My.Resources.Resources.disEnabled
                        Me.btn_ToEnable.Focus()
                        ServiceMasterController.SetUpdateResult(0)


                        ' Unlike the enable path, this path decides the specific-code button from
                        ' ServiceMasterController.IsImported(False), not
                        ' MedicalCareMasterController.
                        If ServiceMasterController.IsImported(False) Then
                            btn_TokuteiMaster.Enabled = False
                        Else
                            btn_TokuteiMaster.Enabled = True
                        End If
                        Me.Cursor = Cursors.Default

                        Dim paramList As String() = New String(0) {}
                        paramList(0) = "無効"
                        MessageBoxViewer.ShowDialog("IKI024", paramList)

                        Exit Do
                    ElseIf ServiceMasterController.GetUpdateResult = 2 Then
                        Util.Logger.LogUtil.WriteLog(tryError, Nothing)
                        MessageBoxViewer.ShowErrorDialog(tryError)
                        ControlButton(True)
                        Me.btn_ToEnable.Enabled = False
                        Me.btn_ToEnable.BackgroundImage = My.Resources.Resources.disEnabled
                        Me.btn_ToDisable.Enabled = True
                        Me.btn_ToDisable.BackgroundImage = My.Resources.Resources.enabled
                        If ServiceMasterController.IsImported(False) Then
                            btn_TokuteiMaster.Enabled = False
                        Else
                            btn_TokuteiMaster.Enabled = True
                        End If

                        Me.Cursor = Cursors.Default

                        Exit Do
                    End If

                Loop

            Catch ex As Exception
                MessageBoxViewer.ShowErrorDialog(ex)
                Me.Cursor = Cursors.Default
            End Try

        End If

    End Sub


    ''' <summary>
    ''' Runs on the worker thread and touches no controls; its only link to the UI is tryError and
    ''' the controller's result flag.
    ''' </summary>
    Private Sub MoveSeikiMasterIntoHikae()
        Try
            Dim ServiceMasterController As Controller.Master.ServiceMasterController = New Controller.Master.ServiceMasterController()
            ServiceMasterController.MoveSeikiMasterIntoHikae()

        Catch ex As Exception
            ' Keeps the exception for the UI thread instead of letting it escape the thread.
            tryError = ex
        End Try

    End Sub

    ''' <summary>
    ''' Worker body for disabling; it has the same error handoff through tryError.
    ''' </summary>
    Private Sub MoveHikaeMasterIntoSeiki()
        Try
            Dim ServiceMasterController As Controller.Master.ServiceMasterController = New Controller.Master.ServiceMasterController()
            ServiceMasterController.MoveHikaeMasterIntoSeiki()

        Catch ex As Exception
            tryError = ex
        End Try

    End Sub

    ''' <summary>
    ''' Sets all six menu buttons to the same enabled state. Callers that re-enable must then set
    ''' the two toggle buttons and the specific-code button to their real state.
    ''' </summary>
    Private Sub ControlButton(ByVal canUse As Boolean)
        Me.btn_Back.Enabled = canUse
        Me.btn_ImportMaster.Enabled = canUse
        Me.btn_ServiceMaster.Enabled = canUse
        Me.btn_ToDisable.Enabled = canUse
        Me.btn_ToEnable.Enabled = canUse
        Me.btn_TokuteiMaster.Enabled = canUse
    End Sub

End Class

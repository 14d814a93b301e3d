' Dialog for entering a serial number: it shows the stored value, checks what the user typed, and
' saves it through the support DAO. Callers open it with ShowDialog(flag), which sets editMode
' before Load reads it. Register checks the entry first, then saves it, and closes only when the
' save succeeds.
Imports KDS_DL_RESULTINFO
Imports KDS_DL_SUPPORT
Imports CustomControl
Imports UI.Common

Public Class SerialNoForm
    'サポート情報　アクセス用
    Dim supportDao As SupportDao = New SupportDao()

    '変更モード
    Dim editMode As Boolean = False

    Dim serialNoEntity As SerialNoEntity

    'シリアルナンバー登録ボタンクリック
    Private Sub btn_Set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Set.Click

        ' Invalid input leaves the dialog open without saving.
        If SerialNoCheck() = False Then
            Exit Sub
        End If

        Dim ret As DataSourceResultInfoEntity = New DataSourceResultInfoEntity()

        ret = supportDao.SerialNoSet(ipm_SerialNo.Text)
        ' When the save fails, the error message is shown and the form stays open so the user can
        ' retry.
        If ret.Result = False Then
            'エラー
            MessageBoxViewer.ShowDialog("EK0001")
            Exit Sub
        End If

        'フォームを閉じる
        Me.Close()

    End Sub

    'キャンセルボタンクリック
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SerialNoCheck() As Boolean
        'サポート情報タブ　シリアルナンバー登録
        If ipm_SerialNo.Text.Length() <> 6 Then
            '半角数字６桁
            MessageBoxViewer.ShowDialog("WKW099")
            ipm_SerialNo.BackColor = Color.Pink
            Return False

        ElseIf Not System.Text.RegularExpressions.Regex.IsMatch(ipm_SerialNo.Text, "^[0-9]+$") Then
            '半角数字以外
            MessageBoxViewer.ShowDialog("WKW099")
            ipm_SerialNo.BackColor = Color.Pink
            Return False

        ElseIf ipm_SerialNo.Text.Substring(0, 1).Equals("9") = False Then
            '９から始まる
            MessageBoxViewer.ShowDialog("WKW099")
            ipm_SerialNo.BackColor = Color.Pink
            Return False

        Else
            Return True
        End If
    End Function

    Private Sub SerialNoForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '変更モードの場合
        If editMode = True Then
            lbl_Messege2.Visible = False
        Else
            lbl_Messege2.Visible = True
        End If

        serialNoEntity = New SerialNoEntity()
        ' The DAO result replaces the object created just above, and its SerialNo becomes the
        ' initial text.
        serialNoEntity = supportDao.SerialNoGet()
        ipm_SerialNo.Text = serialNoEntity.SerialNo

    End Sub

    Public Overloads Sub ShowDialog(flg As Boolean)

        ' This must be assigned before MyBase.ShowDialog, because the Load handler reads editMode
        ' to decide whether lbl_Messege2 is visible.
        editMode = flg

        MyBase.ShowDialog()

    End Sub

End Class

' Lets the user pick one of three ledger screens from a menu opened over an owner form. Each
' button starts the matching ledger control's Show, passing the owner as the observer, this form's
' CommonInfo and this form, then closes the menu and hides the owner. On load, the user-ledger
' button is enabled only when both controller checks pass.
Imports UI.Ledger
Imports Controller.Menu
Imports System.Windows.Forms

Public Class DaichoMenuForm

    Private Sub btn_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Back.Click
        ' Back only closes the menu, leaving the owner visible.
        Me.Close()
    End Sub

    '台帳＜メニュー＞から事業所を選択した場合
    Private Sub btn_Jigyousyo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Jigyousyo.Click
        Me.Cursor = Cursors.WaitCursor
        ' The owner must implement IUIObserver, or the cast throws before the wait cursor is
        ' reset.
        Call (New OfficeLedgerControl).Show(CType(Me.Owner, IUIObserver), Me.commInfo, Me)
        Me.Cursor = Cursors.Default
        Me.Close()
        Me.Owner.Hide()
    End Sub

    '台帳＜メニュー＞から保険者を選択した場合
    Private Sub btn_Hokensya_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Hokensya.Click
        Me.Cursor = Cursors.WaitCursor
        Call (New InsuranceLedgerControl).Show(CType(Me.Owner, IUIObserver), Me.commInfo, Me)
        Me.Cursor = Cursors.Default
        Me.Close()
        Me.Owner.Hide()
    End Sub

    '台帳＜メニュー＞から利用者を選択した場合
    Private Sub btn_Riyousya_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Riyousya.Click
        Me.Cursor = Cursors.WaitCursor
        Call (New UserLedgerControl).Show(CType(Me.Owner, IUIObserver), Me.commInfo, Me)
        Me.Cursor = Cursors.Default
        Me.Close()
        Me.Owner.Hide()
    End Sub

    ''' <summary>
    ''' One instance per menu, handed to whichever ledger screen opens.
    ''' </summary>
    Dim commInfo As CommonInfo = New CommonInfo

    Private Sub DaichoMenuForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim c As LedgerMenuController = New LedgerMenuController

            ' AndAlso skips the insurance check when the office check fails.
            If c.IsRegistOffice() AndAlso c.IsRegistInsurance() Then
                Me.btn_Riyousya.Enabled = True
            Else
                Me.btn_Riyousya.Enabled = False
            End If
        Catch ex As Exception

            ' A failure in either check reports the error and closes the menu.
            MessageBoxViewer.ShowErrorDialog(ex)
            Me.Close()
        End Try
    End Sub


End Class

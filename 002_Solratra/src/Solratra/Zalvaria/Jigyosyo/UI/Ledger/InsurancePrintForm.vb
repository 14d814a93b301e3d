' A modal dialog for printing one insurer's ledger for a chosen month. The ShowDialog overload
' loads the insurer for the given number and start month, fills the number and name labels, and
' pre-fills the target month with the current month in Japanese-era form. On Print, the month is
' checked as required, converted to a western month, and used to reload the same insurer before
' PreviewInsurance runs.
Imports Solratra.Zalvaria.Jigyosyo.Business
Imports Solratra.Zalvaria.Jigyosyo.Business.Ledger.MInsurance.TO
Imports Solratra.Zalvaria.Jigyosyo.Business.Ledger.MInsurance
Imports Solratra.Zalvaria.Jigyosyo.Util


Namespace Solratra.Zalvaria.Jigyosyo.UI.Ledger
Public Class InsurancePrintForm

    ''' <summary>
    ''' Replaced when the dialog opens and on every Print click; its insurer number is the key for
    ''' each reload.
    ''' </summary>
    Private currentInsurance As Insurance = New Insurance


    Public Sub New()
        InitializeComponent()
    End Sub


    Friend WithEvents GcDateValidator1 As GrapeCity.Win.Editors.GcDateTimeValidator
    Public Overloads Function ShowDialog(ByVal owner As IWin32Window, ByVal insuranceNo As String, _
                               ByVal startMonth As String) As DialogResult


        ' Clears the pink error highlight that a failed Print leaves on the month field.
        Me.idt_TaisyoNengetu.BackColor = Color.White
        Dim controller As Controller.Ledger.InsuranceLedgerController = New Controller.Ledger.InsuranceLedgerController()
        currentInsurance = controller.GetInsurance(insuranceNo, startMonth)

        Me.lbl_HokensyaNo.Text = currentInsurance.GetInsuranceNo()
        Me.lbl_HokensyaName.Text = currentInsurance.GetInsuranceName()
        Me.idt_TaisyoNengetu.Text = DateUtil.ToJapaneseMonth(DateTime.Now)

        Return MyBase.ShowDialog(owner)

    End Function

    Private Sub btn_Return_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Return.Click
        Me.Close()
    End Sub

    Private Sub btn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Print.Click
        Try
            'チェック
            UIDataValidator.CheckRequire(idt_TaisyoNengetu)

            '対象年月
            Dim selectedMonth As String = DateUtil.ToDominicalMonth(Me.idt_TaisyoNengetu.Text)
            ' Reloading by the held record's number keeps the same insurer across repeated prints
            ' for different months.
            currentInsurance = GetTargetInsurance(selectedMonth)

            PreviewInsurance()

        Catch ex As BusinessException
            MessageBoxViewer.ShowDialog("N030")
            ' A BusinessException is reported with the fixed code N030 and blamed on the month
            ' field.
            Me.idt_TaisyoNengetu.BackColor = Color.Pink
            Me.idt_TaisyoNengetu.Focus()
        Catch ex As InvalidDataException
            MessageBoxViewer.ShowDialog(ex.GetCode())
            ' The exception may carry no control, so focus moves only when one is given.
            If ex.GetControl() IsNot Nothing Then
                ex.GetControl().Focus()
            End If
        End Try

    End Sub

    Private Sub PreviewInsurance()
        '印刷処理

    End Sub

    Private Function GetTargetInsurance(ByVal targetMonth As String) As Insurance

        Dim controller As Controller.Ledger.InsuranceLedgerController = New Controller.Ledger.InsuranceLedgerController()
        Dim insuranceOpen As Insurance = controller.GetInsurance(currentInsurance.GetInsuranceNo(), targetMonth)
        Return insuranceOpen
    End Function
End Class
End Namespace

Imports Business.Ledger.MOffice
Imports Business.Ledger.MOffice.TO
Imports Business.Ledger.MUser
Imports DAO
Imports UI
Imports UI.Ledger

''' <summary>
''' 事業所台帳と利用者台帳の画面(台帳メニューと同じく Show(observer, commInfo, form) で開き、コントロールを操作する)
''' </summary>
Public Class LedgerScreensTest

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return MenuScreensTest.Find(Of T)(form, name)
    End Function

    <Fact>
    Public Sub AddChangeAndDeleteAnOffice()
        TestDatabase.CreateNew()
        ' OfficeLedger はキャッシュを持つシングルトンなので、ほかのテストと重ならない番号にする
        Dim no As String = "99" & DateTime.Now.ToString("HHmmssfff").Substring(0, 8)
        Dim menu As New MenuScreensTest.MenuStandIn()
        Dim screen As New OfficeLedgerControl()
        screen.Show(menu, New CommonInfo(), menu)

        ' 追加: 番号・名前・種別とサービス1件
        Find(Of Button)(screen, "btn_New").PerformClick()
        Find(Of TextBox)(screen, "txt_OfficeNo").Text = no
        Find(Of TextBox)(screen, "txt_OfficeName").Text = "テスト事業所"
        Find(Of ComboBox)(screen, "cmb_OfficeKind").SelectedIndex = 0
        ' The blank third cell is the end month. The ledger stores it as "999999", as checked
        ' after the change below.
        Find(Of DataGridView)(screen, "grd_Service").Rows.Add("43", "202404", "", "1")
        Find(Of Button)(screen, "btn_Regist").PerformClick()
        Dim office = OfficeLedger.GetInstance().GetOffice(no)
        Assert.Equal("テスト事業所", office.GetOfficeName())
        Assert.True(office.HasOfficeService("43"))
        Dim list As ListBox = Find(Of ListBox)(screen, "lst_Office")
        ' After registering, the list selects the new entry, shown as the number, a full-width
        ' space and the name.
        Assert.Equal(no & "　テスト事業所", list.SelectedItem)

        ' 変更: 名前と種別を変え、社会福祉法人軽減を付け、サービスを増やす
        Assert.False(office.IsSocialWelfareReduction())
        Find(Of TextBox)(screen, "txt_OfficeName").Text = "変更後"
        ' In this test, index 2 of the kind combo is saved as kind "3".
        Find(Of ComboBox)(screen, "cmb_OfficeKind").SelectedIndex = 2
        Find(Of CheckBox)(screen, "chk_SocialWelfareReduction").Checked = True
        Find(Of DataGridView)(screen, "grd_Service").Rows.Add("11", "202404", "202503", "")
        Find(Of Button)(screen, "btn_Regist").PerformClick()
        office = OfficeLedger.GetInstance().GetOffice(no)
        Assert.Equal("変更後", office.GetOfficeName())
        Assert.Equal("3", office.GetOfficeKind())
        Assert.True(office.IsSocialWelfareReduction())
        ' Pressing New clears the check box. Selecting the saved office again reloads it from the
        ' ledger, so the flag comes back checked.
        Find(Of Button)(screen, "btn_New").PerformClick()
        Assert.False(Find(Of CheckBox)(screen, "chk_SocialWelfareReduction").Checked)
        list.SelectedIndex = 0
        Assert.True(Find(Of CheckBox)(screen, "chk_SocialWelfareReduction").Checked)
        ' Both service rows were kept. The first one's blank end month was saved as "999999".
        Assert.Equal(2, office.GetOfficeServices().Count)
        Assert.Equal("999999", OfficeLedger.GetInstance().GetOfficeService(no, "43", "202404").GetEndMonth())

        ' 名前のない登録は入力チェックで止まる
        Find(Of TextBox)(screen, "txt_OfficeName").Text = ""
        ' The answerer replies OK to the message box and records its text. Only WKN301 is shown,
        ' and the ledger keeps the earlier name.
        Using answerer As New DialogAnswerer(DialogResult.OK)
            Find(Of Button)(screen, "btn_Regist").PerformClick()
            Assert.Equal({MenuScreensTest.Message("WKN301")}, answerer.Messages)
        End Using
        Assert.Equal("変更後", OfficeLedger.GetInstance().GetOffice(no).GetOfficeName())

        ' 削除: 確認に「いいえ」なら残り、「はい」で消える
        Using answerer As New DialogAnswerer(DialogResult.No)
            Find(Of Button)(screen, "btn_Delete").PerformClick()
        End Using
        Assert.Equal(1, OfficeLedger.GetInstance().GetOfficeCount())
        Using answerer As New DialogAnswerer(DialogResult.Yes)
            Find(Of Button)(screen, "btn_Delete").PerformClick()
        End Using
        Assert.Equal(0, OfficeLedger.GetInstance().GetOfficeCount())
        Assert.Equal(0, list.Items.Count)

        ' Closing the screen notifies the observer through UpdateMenu exactly once.
        screen.Close()
        Assert.Equal(1, menu.UpdateCount)
    End Sub

    <Fact>
    Public Sub AddChangeAndDeleteAUserOfTheLoginOffice()
        TestDatabase.CreateNew()
        Dim no As String = "98" & DateTime.Now.ToString("HHmmssfff").Substring(0, 8)
        ' The login office is registered and selected directly through the ledger, not through a
        ' screen.
        OfficeLedger.GetInstance().RegistOffice(New Office(no, "ログイン事業所", "1"))
        OfficeLedger.GetInstance().SetLoginOffice(no)
        ' ほかの事業所の利用者は一覧に出ない
        Using connection As IDbConnection = ConnectionFactory.GetOpenConnection()
            ' This user is saved under another office with the same insurer number. The list
            ' opened next must leave it out.
            DbCommandUtil.CreateCommand(connection, "INSERT INTO Users (OfficeNo, UserNo, UserName, InsuranceNo) VALUES (?, ?, ?, ?)", "other", "0000000001", "他", "131011").ExecuteNonQuery()
        End Using
        Dim menu As New MenuScreensTest.MenuStandIn()
        Dim screen As New UserLedgerControl()
        screen.Show(menu, New CommonInfo(), menu)
        Dim list As ListBox = Find(Of ListBox)(screen, "lst_User")
        Assert.Equal(0, list.Items.Count)

        ' 追加
        Find(Of TextBox)(screen, "txt_UserNo").Text = "0000000002"
        Find(Of TextBox)(screen, "txt_UserName").Text = "介護　太郎"
        Find(Of TextBox)(screen, "txt_InsuranceNo").Text = "131011"
        Find(Of Button)(screen, "btn_Regist").PerformClick()
        Assert.Equal(1, UserLedger.GetInstance().GetUserCount())
        ' The new user is selected in the list, shown as the number, a full-width space and the
        ' name.
        Assert.Equal("0000000002　介護　太郎", list.SelectedItem)

        ' 変更: 保険者を替える
        Find(Of TextBox)(screen, "txt_InsuranceNo").Text = "131029"
        Find(Of Button)(screen, "btn_Regist").PerformClick()
        ' The count for 131011 stays at 1 after the change. The row inserted for office "other"
        ' also carries that insurer number.
        Assert.Equal(1, UserLedger.GetInstance().GetUserCount("131029"))
        Assert.Equal(1, UserLedger.GetInstance().GetUserCount("131011"))

        ' 削除(確認に「はい」)
        Using answerer As New DialogAnswerer(DialogResult.Yes)
            Find(Of Button)(screen, "btn_Delete").PerformClick()
        End Using
        Assert.Equal(0, UserLedger.GetInstance().GetUserCount())
        Assert.Equal(0, list.Items.Count)
        screen.Close()
        ' As with the office screen, closing calls UpdateMenu once.
        Assert.Equal(1, menu.UpdateCount)
    End Sub

End Class

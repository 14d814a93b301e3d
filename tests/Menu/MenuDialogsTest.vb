Imports System.Text
Imports Business.Ledger.MOffice
Imports Business.Ledger.MOffice.TO
Imports Util.Info

''' <summary>
''' メニュー(UI.Menu)の画面: サポート終了のお知らせと事業所切り替え。呼び出し元と同じ開き方で開き、コントロールを操作する
''' </summary>
Public Class MenuDialogsTest

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return MenuScreensTest.Find(Of T)(form, name)
    End Function

    ''' <summary>MenuManager.Main と同じ読み方で kaigo_l_v.ini [Setting] の値を読む</summary>
    Private Shared Function ReadSetting(ByVal key As String) As String
        ' A 256-character buffer. GetPrivateProfileString writes the value into it and gives the
        ' empty default when the key is missing.
        Dim value As New StringBuilder(256)
        UI.MenuManager.MenuManager.GetPrivateProfileString("Setting", key, "", value, value.Capacity, Application.StartupPath + "\kaigo_l_v.ini")
        Return value.ToString()
    End Function

    <Fact>
    Public Sub NoticeBoxMutesTheNoticeForThisMonth()
        ' MenuManager.Main と同じく Application.Run で開き、表示されたらチェックを付けて外してから閉じる
        Dim form As New UI.Menu.SupportLimitNoticeForm()
        Dim checkedFlag As String = Nothing
        Dim checkedDate As String = Nothing
        ' The values are read while the form is still open, so checking the box writes them to the
        ' ini file at once.
        AddHandler form.Shown, Sub()
                                   Find(Of CheckBox)(form, "Chk_NoticeHyoji").Checked = True
                                   checkedFlag = ReadSetting("SupportLimitNoticeFlag")
                                   checkedDate = ReadSetting("SupportLimitNoticeCheckDate")
                                   ' Unchecking before closing sets the flag back to "0", while
                                   ' the date read earlier is the current month.
                                   Find(Of CheckBox)(form, "Chk_NoticeHyoji").Checked = False
                                   Find(Of Button)(form, "btn_Close").PerformClick()
                               End Sub
        ' Application.Run returns once the form has closed, after the Shown handler has run.
        Application.Run(form)
        Assert.Equal("1", checkedFlag)
        Assert.Equal(Util.DateUtil.ToDominicalMonth(DateTime.Now()), checkedDate)
        Assert.Equal("0", ReadSetting("SupportLimitNoticeFlag"))
    End Sub

    <Fact>
    Public Sub SelectingAnOfficeMakesItTheLoginOffice()
        TestDatabase.CreateNew()
        ' OfficeLedger はキャッシュを持つシングルトンなので、ほかのテストと重ならない番号にする
        Dim stamp As String = DateTime.Now.ToString("HHmmssff")
        For Each kind As String In New String() {"1", "3", "2"}
            OfficeLedger.GetInstance().RegistOffice(New Office("8" & kind & stamp, "事業所" & kind, kind))
        Next
        ' The kind 1 office is set as the last login, so it is preselected in the list.
        ApplicationInfo.GetInstance().SetLastLoginNo("81" & stamp)
        Dim menu As New Form()

        ' 一覧は自社・職業紹介の事業所だけで、今のログイン事業所が選ばれている。OK で選んだ事業所に替わる
        Dim listed As New List(Of String)
        Dim form As New UI.Menu.SelectJigyosyoForm()
        AddHandler form.Shown, Sub()
                                   Dim list As ListBox = Find(Of ListBox)(form, "lst_Office")
                                   listed.AddRange(list.Items.Cast(Of String)())
                                   listed.Add(list.SelectedIndex.ToString())
                                   ' Index 1 is the kind 2 office. The kind 3 office is not
                                   ' listed.
                                   list.SelectedIndex = 1
                                   Find(Of Button)(form, "btn_OK").PerformClick()
                               End Sub
        Assert.Equal(DialogResult.OK, form.ShowDialog(menu))
        ' Items show the number, two full-width spaces and the name. The preselected index was 0.
        Assert.Equal({"81" & stamp & "　　事業所1", "82" & stamp & "　　事業所2", "0"}, listed)
        ' OK updates both the stored last login number and the ledger's login office.
        Assert.Equal("82" & stamp, ApplicationInfo.GetInstance().GetLastLoginNo())
        Assert.Equal("82" & stamp, OfficeLedger.GetInstance().GetLoginOffice().GetOfficeNo())

        ' キャンセルでは何も変わらない
        Dim cancelForm As New UI.Menu.SelectJigyosyoForm()
        AddHandler cancelForm.Shown, Sub()
                                         ' Changing the selection and then pressing Cancel leaves
                                         ' both values at the kind 2 office.
                                         Find(Of ListBox)(cancelForm, "lst_Office").SelectedIndex = 0
                                         Find(Of Button)(cancelForm, "btn_Cancel").PerformClick()
                                     End Sub
        Assert.Equal(DialogResult.Cancel, cancelForm.ShowDialog(menu))
        Assert.Equal("82" & stamp, ApplicationInfo.GetInstance().GetLastLoginNo())
        Assert.Equal("82" & stamp, OfficeLedger.GetInstance().GetLoginOffice().GetOfficeNo())
    End Sub

End Class

''' <summary>相手先の変換, 環境設定 and the root folder copy.</summary>
Public Class UtilityTests

    <Fact>
    Public Sub PartnerIsRenamedInEveryLiveRecordOfBothKinds()
        Ui.Run(Sub()
                   NewRoot()
                   Dim y As Integer = Today.Year
                   Dim s = App.frmSendInput
                   s.Show()
                   ' Each g is an Object pair of year and name: 佐藤花子 this year and last year, and
                   ' 田中三郎 this year, each with 1000.
                   For Each g In {({y, "佐藤花子"}), ({y - 1, "佐藤花子"}), ({y, "田中三郎"})}
                       s.DateTimePicker1.Value = New Date(g(0), 1, 1)
                       s.ComboBox1.Text = g(1)
                       s.TextBox3.Text = "1000"
                       s.enterBtn.PerformClick()
                   Next
                   s.Close()
                   ' The received-gifts file is named and created empty by hand, so the records
                   ' written below have a known file to go to.
                   CeRFileName = ceremonyFolder & "\CeR20240505結婚式.dat"
                   File.WriteAllBytes(CeRFileName, {})
                   Dim r = App.frmGetInput
                   r.Show()
                   ' 佐藤花子 is written first, so she is the record the single read at the end
                   ' checks.
                   For Each name In {"佐藤花子", "山田太郎"}
                       r.ComboBox1.Text = name
                       r.TextBox3.Text = "1000"
                       CeRWriteSub()
                   Next
                   r.Close()

                   Dim f = App.frmAiteHenkan
                   f.Show()
                   Pump()
                   ' Least frequent first before, most frequent first after.
                   Assert.Equal("佐藤花子", f.ComboBox1.Items(f.ComboBox1.Items.Count - 1))
                   Assert.Equal("佐藤花子", f.ComboBox2.Items(0))
                   f.ComboBox1.SelectedItem = "佐藤花子"
                   f.ComboBox2.SelectedItem = "山田太郎"
                   Dim said = Answering(DialogResult.Yes, Sub() f.henkanBtn.PerformClick())
                   ' Three means both given records and the one received record were changed.
                   Assert.Contains("3件の相手先を変換しました", said)
                   ' 田中三郎's record keeps its place and its name.
                   Assert.Equal({"山田太郎", "田中三郎"}, LiveSent(y).Select(Function(x) Trim(x.CeSAite)).ToArray())
                   Assert.Equal("山田太郎", Trim(LiveSent(y - 1).Single().CeSAite))
                   Using fs As New FileStream(CeRFileName, FileMode.Open, FileAccess.Read)
                       CeRReadFunction(fs)
                       Assert.Equal("山田太郎", Trim(CeRFileRec.CeRAite))
                   End Using
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SettingsAreSavedAndReadBack()
        Ui.Run(Sub()
                   NewRoot()
                   ' A new instance rather than the default form; it is disposed below, so
                   ' registryGetSub reads only what was saved.
                   Dim f As New PelriRa.NX.frmConfiguration
                   f.Show()
                   Pump()
                   f.Label1.BackColor = Color.FromArgb(10, 20, 30)
                   f.Check1.Checked = True
                   f.ComboBox1.SelectedItem = "1980"
                   f.Check5.Checked = True
                   f.Text6.Text = "ひみつ"
                   f.Text8.Text = "ちがう"
                   ' Two different passwords are refused and nothing is saved.
                   Assert.Equal({"パスワードに誤りがあります"}, Answering(DialogResult.OK, Sub() f.kosinBtn.PerformClick()))
                   ' The refused update must not have turned the login flag on.
                   Assert.False(loginFlag)
                   f.Text8.Text = "ひみつ"
                   f.kosinBtn.PerformClick()
                   f.Close()
                   f.Dispose()
                   ' The password is not kept in the settings as it was typed.
                   Assert.DoesNotContain("ひみつ", GetSetting("PelriRa", "Startup", "Password1"))

                   ' registryGetSub reloads the globals from the saved settings, so each assertion
                   ' below checks a round trip.
                   registryGetSub()
                   Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), BaseColor.ToArgb())
                   Assert.Equal(1S, midashiSw)
                   Assert.Equal(1980, startYYYY)
                   Assert.True(loginFlag)
                   ' The password comes back as typed, although the saved setting does not contain
                   ' it.
                   Assert.Equal("ひみつ", Password1)
               End Sub)
    End Sub

    <Fact>
    Public Sub ARootChangeClosesTheProgram()
        Ui.Run(Sub()
                   NewRoot()
                   Dim newFolder As String = Path.Combine(Path.GetTempPath(), "pelrira-new-" & Guid.NewGuid().ToString("N")) & "\"
                   Directory.CreateDirectory(newFolder)
                   Dim m = App.frmMDIForm
                   m.Show()
                   Pump()
                   ' View 0 is opened so that CurrentView can be checked as "0" after the program
                   ' closes.
                   m.ViewOpenSub(0)
                   ' Mono ends the program only when the main window closes after the dialog's own loop.
                   Dim dialogOpenAtClose As Boolean = True
                   ' Stays True if FormClosing never fires, so the assertion on it also fails when
                   ' the main window never closes.
                   AddHandler m.FormClosing, Sub() dialogOpenAtClose = Application.OpenForms.OfType(Of PelriRa.NX.frmConfiguration)().Any()
                   Dim said As List(Of String) = Nothing
                   ' The folder as rootBtn's folder dialog hands it on; いいえ: use it without copying.
                   WhenOpen(Of PelriRa.NX.frmConfiguration)(
                       Sub(f)
                           ' The private folderName is set by reflection in place of the folder
                           ' dialog, and kosinBtn is enabled by hand since no dialog ran.
                           f.GetType().GetField("folderName", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, newFolder)
                           f.kosinBtn.Enabled = True
                           said = Answering(DialogResult.No, Sub() f.kosinBtn.PerformClick())
                           ' Closes the dialog only when kosinBtn left DialogResult unset, so
                           ' WhenOpen's ShowDialog returns either way.
                           If f.DialogResult = DialogResult.None Then f.Close()
                       End Sub,
                       Sub() Fire(m, "mnEnvironment_DropDownItemClicked", New ToolStripItemClickedEventArgs(m.mnEnvironment)))
                   ' Two message boxes are expected, both answered No.
                   Assert.Equal(2, said.Count)
                   Assert.Equal(newFolder, GetSetting("PelriRa", "Startup", "PATH"))
                   Assert.True(m.IsDisposed, "the main window stayed open after the root change")
                   Assert.False(dialogOpenAtClose)
                   Assert.Equal("0", GetSetting("PelriRa", "Startup", "CurrentView"))
               End Sub)
    End Sub

    <Fact>
    Public Sub RootFolderIsCopiedWithItsSize()
        ' No form is used here, so there is no Ui.Run; only the folder globals set by NewRoot are
        ' needed.
        Dim src As String = NewRoot()
        ' New Byte(477) holds 478 bytes; with the 100-byte picture below, the folder totals 578.
        File.WriteAllBytes(ceremonyFolder & "/CeS2024.dat", New Byte(477) {})
        Directory.CreateDirectory(ceremonyFolder & "/CeS2024")
        File.WriteAllBytes(ceremonyFolder & "/CeS2024/1.jpg", New Byte(99) {})
        Dim dest As String = Path.Combine(Path.GetTempPath(), "pelrira-copy-" & Guid.NewGuid().ToString("N"))
        directoryCopySub(src, dest)
        Assert.Equal(578L, GetDirectorySize(New DirectoryInfo(src)))
        Assert.Equal(578L, GetDirectorySize(New DirectoryInfo(dest)))
        ' The nested photo folder is copied as well, with the same relative path.
        Assert.True(File.Exists(Path.Combine(dest, "Ceremony/CeS2024/1.jpg")))
    End Sub
End Class

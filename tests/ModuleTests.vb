''' <summary>The shared rules in Module1, MdGet and MdAutoComplete that the screens rest on.</summary>
Public Class ModuleTests

    <Fact>
    Public Sub GiftReceivedIsWrittenFromTheInputFormAndReadBack()
        Ui.Run(Sub()
                   NewRoot()
                   ' CeRFileName is the shared target CeRWriteSub writes to, here starting as an
                   ' empty file.
                   CeRFileName = ceremonyFolder & "\CeR20240315祖父の葬儀.dat"
                   File.WriteAllBytes(CeRFileName, {})
                   Dim f = App.frmGetInput
                   f.Show()
                   f.DateTimePicker1.Value = #2024-03-16#
                   f.ComboBox1.Text = "山田太郎"
                   f.TextBox3.Text = "10,000"
                   f.ComboBox2.Text = "お茶の詰め合わせ"
                   f.ComboBox3.Text = "タオル"
                   f.TextBox6.Text = "弔問にて"
                   f.PictureBox2.Image = Nothing
                   ' Each call adds a record, so after two calls CeRNewRecNo is 2.
                   CeRWriteSub()
                   CeRWriteSub()
                   Assert.Equal(2, CeRNewRecNo)
                   f.Close()

                   Using fs As New FileStream(CeRFileName, FileMode.Open, FileAccess.Read)
                       ' Reads the first record from the stream into CeRFileRec and returns True.
                       Assert.True(CeRReadFunction(fs))
                   End Using
                   Assert.Equal("0", CeRFileRec.CeRFlag)
                   Assert.Equal("2024/03/16", CeRFileRec.CeRYMD)
                   ' Text fields come back padded, so they are trimmed, while the date and amount
                   ' are compared as they stand.
                   Assert.Equal("山田太郎", Trim(CeRFileRec.CeRAite))
                   ' The typed "10,000" is stored without its comma, zero-padded to seven digits.
                   Assert.Equal("0010000", CeRFileRec.CeRKin)
                   Assert.Equal("お茶の詰め合わせ", Trim(CeRFileRec.CeRMono))
                   Assert.Equal("タオル", Trim(CeRFileRec.CeRKaesi))
                   Assert.Equal("弔問にて", Trim(CeRFileRec.CeRBiko))
                   ' The file holds the records XOR-encoded: the flag "0" is stored as &HCF.
                   Assert.Equal(&HCF, File.ReadAllBytes(CeRFileName)(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchEngineJoinsKeywordsWithAndOrOr()
        Dim data As String = "結婚祝い" & vbTab & "山田太郎" & vbTab & "食器"
        ' The fields are joined by tabs and a keyword matches as a substring, so 山田 is found
        ' inside 山田太郎.
        Assert.True(searchEngine("山田 食器", data, "AND"))
        Assert.False(searchEngine("山田 花瓶", data, "AND"))
        Assert.True(searchEngine("山田 花瓶", data, "OR"))
        Assert.False(searchEngine("佐藤 花瓶", data, "OR"))
        ' A full-width space separates keywords too.
        Assert.True(searchEngine("山田　食器", data, "AND"))
        Assert.False(searchEngine("山田　花瓶", data, "AND"))
    End Sub

    <Fact>
    Public Sub SearchEngineEmptyKeywords()
        ' An empty keyword string matches in both modes.
        Assert.True(searchEngine("", "何でも", "AND"))
        Assert.True(searchEngine("", "何でも", "OR"))
        ' Only spaces: AND finds every record, OR none.
        Assert.True(searchEngine("  　", "何でも", "AND"))
        Assert.False(searchEngine("  　", "何でも", "OR"))
    End Sub

    <Fact>
    Public Sub PhotoSizeFitCompKeepsTheAspectAndNeverEnlarges()
        ' 4000×3000 into 38×21: height limits, 21/3000 × 4000 = 28. 30×42: 21/42 = 0.5, giving
        ' 15×21. 76×20: 38/76 = 0.5, giving 38×10.
        Assert.Equal(New Size(28, 21), PhotoSizeFitComp(New Bitmap(4000, 3000), New Size(38, 21)))
        Assert.Equal(New Size(15, 21), PhotoSizeFitComp(New Bitmap(30, 42), New Size(38, 21)))
        Assert.Equal(New Size(38, 10), PhotoSizeFitComp(New Bitmap(76, 20), New Size(38, 21)))
        ' An image that already fits keeps its own size, and Nothing gives 0×0.
        Assert.Equal(New Size(20, 10), PhotoSizeFitComp(New Bitmap(20, 10), New Size(38, 21)))
        Assert.Equal(New Size(0, 0), PhotoSizeFitComp(Nothing, New Size(38, 21)))
    End Sub

    <Fact>
    Public Sub WarekiEditFunctionGivesTheJapaneseEra()
        Assert.Equal("平成24年5月3日", WarekiEditFunction("年月日", #2012-05-03#))
        Assert.Equal("平成24年5月", WarekiEditFunction("年月", #2012-05-03#))
        ' The era changes between 1989-01-07 (昭和64年) and 1989-01-08 (平成1年).
        Assert.Equal("昭和64年", WarekiEditFunction("年", #1989-01-07#))
        Assert.Equal("平成1年", WarekiEditFunction("年", #1989-01-08#))
        ' A format other than the three shown returns an empty string.
        Assert.Equal("", WarekiEditFunction("月", #2012-05-03#))
    End Sub

    <Fact>
    Public Sub AutocompleteHistoryIsSavedAndReadBackWithoutOldEntries()
        Ui.Run(Sub()
                   NewRoot()
                   CeSearchHt.Clear()
                   CeSearchHt.Add("結婚祝い", Today.ToString("yyyy/MM/dd"))
                   ' An entry dated a year back does not come back after a save and read.
                   CeSearchHt.Add("古い語", Today.AddYears(-1).ToString("yyyy/MM/dd"))
                   CeAcDataSaveSub("Search")
                   CeSearchHt.Clear()
                   CeAcReadySub("Search")
                   Assert.Equal({"結婚祝い"}, CeSearchHt.Keys.Cast(Of String).ToArray())

                   ' When every entry has aged out, the file is removed.
                   CeSearchHt("結婚祝い") = Today.AddYears(-2).ToString("yyyy/MM/dd")
                   CeAcDataSaveSub("Search")
                   Assert.False(File.Exists(CeSearchAcDataFile))
               End Sub)
    End Sub
End Class

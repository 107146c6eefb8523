''' <summary>テキストの検索 (frmSearch), 写真の検索 (frmPhotoSearch) and 相手先別の実績集計 (frmAiteSummary).</summary>
Public Class FindTests

    ''' <summary>
    ''' Three gifts given over three years (two with a photo) and two received at one ceremony of
    ''' this year, one dated two years back (one with a photo), entered through their screens.
    ''' </summary>
    Private Shared Sub Seed(y As Integer)
        NewRoot()
        Dim s = App.frmSendInput
        s.Show()
        Pump()
        ' Dates are built from y so that the year filters in the tests keep matching as the
        ' calendar moves on. The first and third gifts given carry a photo.
        SendTests.Enter(s, New Date(y, 1, 10), "佐藤花子", "結婚祝い", "30000", "食器", New Bitmap(40, 30))
        SendTests.Enter(s, New Date(y - 1, 6, 1), "佐藤花子", "お中元", "5000", "ビール")
        SendTests.Enter(s, New Date(y - 2, 3, 3), "田中三郎", "新築祝い", "10000", "時計", New Bitmap(40, 30))
        s.Close()
        ' The ceremony is dated y/05/05, so its tree node is named CeR, then yyyyMMdd, then the
        ' name, which is the name OpenCeremony looks up next.
        GetTests.AddCeremony(1, New Date(y, 5, 5), "結婚式")
        Dim r = App.frmGetInput
        r.Show()
        GetTests.OpenCeremony(r, "CeR" & y & "0505結婚式")
        r.DateTimePicker1.Value = New Date(y, 5, 5)
        r.ComboBox1.Text = "佐藤花子"
        r.TextBox3.Text = "10000"
        r.ComboBox3.Text = "内祝い"
        r.PictureBox1.Image = New Bitmap(40, 30)
        ' Both boxes get the same image, as in the other tests, so this gift received is saved
        ' with a photo.
        r.PictureBox2.Image = r.PictureBox1.Image
        r.enterBtn.PerformClick()
        ' The second gift received stays under the same ceremony but is dated y-2, so filters by
        ' the gift's own date leave it out.
        r.DateTimePicker1.Value = New Date(y - 2, 5, 5)
        r.ComboBox1.Text = "山田太郎"
        r.TextBox3.Text = "3000"
        r.ComboBox2.Text = "タオル"
        r.enterBtn.PerformClick()
        r.Close()
    End Sub

    <Fact>
    Public Sub SearchFindsGiftsGivenReceivedOrBothByYearAndKeywords()
        Ui.Run(Sub()
                   Dim y As Integer = Today.Year
                   Seed(y)
                   Dim f = App.frmSearch
                   f.Show()
                   Pump()
                   Dim grid As DataGridView = f.DataGridView1
                   ' Both kinds over every year, by date; a received row names its ceremony.
                   f.searchBtn.PerformClick()
                   ' The expected strings join columns 0, 2 and 3 with "|". A gift given has an
                   ' empty first column, and a gift received has its ceremony date there. Rows run
                   ' by gift date: y-2/03/03, y-2/05/05, y-1/06/01, y/01/10, y/05/05.
                   Assert.Equal({"|" & (y - 2) & "/03/03|田中三郎", y & "/05/05|" & (y - 2) & "/05/05|山田太郎", "|" & (y - 1) & "/06/01|佐藤花子",
                                 "|" & y & "/01/10|佐藤花子", y & "/05/05|" & y & "/05/05|佐藤花子"}, Rows(grid, 0, 2, 3))
                   Assert.Equal("検索結果：5件", App.frmMDIForm.ssLabel1.Text)

                   ' Only the three gifts given remain.
                   f.RadioButton5.Checked = True
                   f.searchBtn.PerformClick()
                   Assert.Equal({"田中三郎", "佐藤花子", "佐藤花子"}, Rows(grid, 3))

                   ' A gift given counts by its file's year, a gift received by its own date.
                   f.RadioButton2.Checked = True
                   ' The range y-1 to y keeps the gifts given in those years and the received row
                   ' dated y. The received row dated y-2 drops out even though its ceremony is in
                   ' y.
                   f.ComboBox1.Text = CStr(y - 1)
                   f.ComboBox2.Text = CStr(y)
                   f.RadioButton7.Checked = True
                   f.searchBtn.PerformClick()
                   Assert.Equal({"お中元|佐藤花子", "結婚祝い|佐藤花子", "結婚式|佐藤花子"}, Rows(grid, 1, 3))
                   f.RadioButton6.Checked = True
                   f.searchBtn.PerformClick()
                   Assert.Equal({"結婚式|佐藤花子"}, Rows(grid, 1, 3))

                   ' AND needs every word in one record, OR any of them.
                   f.RadioButton1.Checked = True
                   f.RadioButton7.Checked = True
                   ' The full-width space splits this into two keywords, and with AND only the お中元
                   ' record holds both.
                   f.ComboBox3.Text = "佐藤花子　ビール"
                   f.searchBtn.PerformClick()
                   Assert.Equal({"お中元|佐藤花子"}, Rows(grid, 1, 3))
                   f.RadioButton4.Checked = True
                   f.ComboBox3.Text = "ビール タオル"
                   f.searchBtn.PerformClick()
                   ' With OR, 山田太郎's row matches on タオル and お中元 matches on ビール; the y-2 row comes
                   ' first by date.
                   Assert.Equal({"結婚式|山田太郎", "お中元|佐藤花子"}, Rows(grid, 1, 3))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PhotoSearchShowsOnlyRecordsWithAPhoto()
        Ui.Run(Sub()
                   Dim y As Integer = Today.Year
                   Seed(y)
                   Dim f = App.frmPhotoSearch
                   f.Show()
                   Pump()
                   ' Takes the text of the visible GroupBox cards sorted ordinally, so the
                   ' assertions do not depend on the order the cards are laid out.
                   Dim cards = Function() f.Panel1.Controls.OfType(Of GroupBox).Where(Function(g) g.Visible).Select(Function(g) g.Text).OrderBy(Function(t) t, StringComparer.Ordinal).ToArray()
                   f.searchBtn.PerformClick()
                   ' Three records carry a photo: two gifts given and one received. The received
                   ' card's text ends at the slash because that gift has no item.
                   Assert.Equal({"いただき物／", "差し上げ物／時計", "差し上げ物／食器"}, cards())
                   Assert.Equal("検索結果：3件", App.frmMDIForm.ssLabel1.Text)

                   f.RadioButton5.Checked = True
                   ' A start year of y-1 drops the 時計 gift dated y-2. The received card, dated y,
                   ' stays.
                   f.ComboBox1.Text = CStr(y - 1)
                   f.searchBtn.PerformClick()
                   Assert.Equal({"いただき物／", "差し上げ物／食器"}, cards())

                   f.RadioButton4.Checked = True
                   f.ComboBox3.Text = "食器 時計"
                   f.searchBtn.PerformClick()
                   ' No single record holds both item words under AND, so no card shows and the
                   ' status text is cleared.
                   Assert.Empty(cards())
                   Assert.Equal("", App.frmMDIForm.ssLabel1.Text)
                   f.RadioButton7.Checked = True
                   f.searchBtn.PerformClick()
                   Assert.Equal({"差し上げ物／時計", "差し上げ物／食器"}, cards())
                   ' お返し is searched too: 礼状 on the gifts given, 内祝い on the one received.
                   f.ComboBox3.Text = "礼状 内祝い"
                   f.searchBtn.PerformClick()
                   ' The received card matches on 内祝い, even though it has no item.
                   Assert.Equal({"いただき物／", "差し上げ物／時計", "差し上げ物／食器"}, cards())

                   ' A second click, then a close, that come while the first card is being shown.
                   Dim during As Action = Sub() f.searchBtn.PerformClick()
                   ' Runs once the status reads 1件, that is, while the first card is shown.
                   ' BeginInvoke queues the action to run after this handler, and setting during
                   ' to Nothing keeps it to one firing.
                   Dim atFirstCard As EventHandler = Sub()
                                                         If during IsNot Nothing AndAlso App.frmMDIForm.ssLabel1.Text = "検索結果：1件" Then
                                                             f.BeginInvoke(during)
                                                             during = Nothing
                                                         End If
                                                     End Sub
                   AddHandler App.frmMDIForm.ssLabel1.TextChanged, atFirstCard
                   f.searchBtn.PerformClick()
                   ' The queued second click must end with the same three cards, none doubled or
                   ' missing.
                   Assert.Equal({"いただき物／", "差し上げ物／時計", "差し上げ物／食器"}, cards())
                   Assert.Equal("検索結果：3件", App.frmMDIForm.ssLabel1.Text)
                   during = Sub() f.Close()
                   f.searchBtn.PerformClick()
                   RemoveHandler App.frmMDIForm.ssLabel1.TextChanged, atFirstCard
                   Assert.True(f.IsDisposed)
                   ' After the queued close the form is disposed and the status still reads 1件, so
                   ' no further card was counted.
                   Assert.Equal("検索結果：1件", App.frmMDIForm.ssLabel1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SummaryTotalsEachPartnerOverTheYears()
        Ui.Run(Sub()
                   Dim y As Integer = Today.Year
                   Seed(y)
                   Dim f = App.frmAiteSummary
                   f.Show()
                   Pump()
                   f.summaryBtn.PerformClick()
                   ' Columns are partner, counts given, received and total, sums given and
                   ' received, and given minus received. For 佐藤花子, 35,000 − 10,000 = 25,000; for
                   ' 山田太郎, 0 − 3,000 = −3,000. A count or sum of zero shows as an empty cell.
                   Assert.Equal({"佐藤花子|2|1|3|\35,000|\10,000|\25,000", "山田太郎||1|1||\3,000|-\3,000", "田中三郎|1||1|\10,000||\10,000"},
                                Rows(f.DataGridView1, 0, 1, 2, 3, 4, 5, 6))
                   Assert.True(f.CsvBtn.Enabled)

                   f.RadioButton2.Checked = True
                   f.ComboBox1.Text = CStr(y)
                   f.summaryBtn.PerformClick()
                   ' With only year y, 佐藤花子 keeps the 30,000 gift and the 10,000 received, giving
                   ' 20,000. Everything else is dated y-1 or y-2 and drops out.
                   Assert.Equal({"佐藤花子|1|1|2|\30,000|\10,000|\20,000"}, Rows(f.DataGridView1, 0, 1, 2, 3, 4, 5, 6))
                   f.Close()
               End Sub)
    End Sub
End Class

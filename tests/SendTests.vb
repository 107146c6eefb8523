''' <summary>差し上げ物: frmSendInput with MdSend, and frmSendList.</summary>
Public Class SendTests

    ''' <summary>
    ''' Fills every input of the form and presses enterBtn, so one call makes one entry. ComboBox4
    ''' and TextBox6 always get the same fixed values. kin and mono go through even when empty,
    ''' which lets AGiftWithoutPartnerIsRefused trigger its messages. A photo, when given, goes into
    ''' both picture boxes.
    ''' </summary>
    Friend Shared Sub Enter(f As PelriRa.NX.frmSendInput, day As Date, aite As String, riyu As String, kin As String, mono As String, Optional photo As Image = Nothing)
        f.DateTimePicker1.Value = day
        f.ComboBox1.Text = aite
        f.ComboBox2.Text = riyu
        f.TextBox3.Text = kin
        f.ComboBox3.Text = mono
        f.ComboBox4.Text = "礼状"
        f.TextBox6.Text = "備考：" & aite
        If photo IsNot Nothing Then
            f.PictureBox1.Image = photo
            f.PictureBox2.Image = photo
        End If
        f.enterBtn.PerformClick()
    End Sub

    ''' <summary>Clicks the grid row whose partner is aite, as a user would.</summary>
    Private Shared Sub ClickRow(f As PelriRa.NX.frmSendInput, aite As String)
        Dim grid As DataGridView = f.DataGridView1
        ' Column 1 holds the partner. First throws when no row has that partner, so a missing row
        ' fails the test here, at the click.
        Dim row As Integer = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = aite).Index
        ' Fire calls the form's private handler through reflection, with column 0 and the found
        ' row index, just as a click on that row would.
        Fire(f, "DataGridView1_CellClick", New DataGridViewCellEventArgs(0, row))
    End Sub

    <Fact>
    Public Sub GiftsGivenAreEnteredChangedMovedAndDeleted()
        ' NewRoot gives each test an empty folder, so files from another test never show up in
        ' LiveSent.
        Ui.Run(Sub()
                   NewRoot()
                   Dim y As Integer = Today.Year
                   Dim f = App.frmSendInput
                   f.Show()
                   ' Pump lets the form's pending messages, such as Shown, run before anything is
                   ' entered.
                   Pump()
                   ' An amount pasted with its comma and 円 keeps only the digits.
                   Enter(f, New Date(y, 1, 10), "佐藤花子", "結婚祝い", "30,000円", "")
                   Enter(f, New Date(y, 2, 20), "鈴木一郎", "出産祝い", "", "ベビー服", New Bitmap(40, 30))
                   ' This entry is dated last year, so it goes to that year's file and stays out
                   ' of this year's grid; that is why RowCount is 2 below.
                   Enter(f, New Date(y - 1, 12, 1), "高橋次郎", "お歳暮", "5000", "ハム")

                   Dim thisYear = LiveSent(y)
                   ' LiveSent reads records in file order, so the expected order here is the order
                   ' of entry.
                   Assert.Equal({"佐藤花子", "鈴木一郎"}, thisYear.Select(Function(r) Trim(r.CeSAite)).ToArray())
                   Assert.Equal("結婚祝い", Trim(thisYear(0).CeSRiyu))
                   ' The digits 30000 are kept and padded to seven characters: "0030000".
                   Assert.Equal("0030000", thisYear(0).CeSKin)
                   Assert.Equal("ベビー服", Trim(thisYear(1).CeSMono))
                   Assert.Equal("お歳暮", Trim(LiveSent(y - 1).Single().CeSRiyu))
                   ' 鈴木一郎 is the second record of this year and the only one with a photo, so the
                   ' photo is filed under number 2.
                   Assert.True(File.Exists(CeSPhotoFilePath(CStr(y), 2)))
                   Assert.Equal(2, f.DataGridView1.RowCount)
                   Assert.Equal("登録件数：2", App.frmMDIForm.ssLabel1.Text)
                   Assert.NotNull(f.DataGridView1(5, 1).Value)

                   ' An update in the same year rewrites the record in place.
                   ' While a row is edited, nothing may reload the grid under it; キャンセル frees it.
                   ClickRow(f, "佐藤花子")
                   Assert.Equal({False, False, False, False}, {f.DataGridView1.Enabled, f.ComboBox5.Enabled, f.TextBox7.Enabled, f.searchBtn.Enabled})
                   f.clearBtn.PerformClick()
                   Assert.Equal({True, True, True, True}, {f.DataGridView1.Enabled, f.ComboBox5.Enabled, f.TextBox7.Enabled, f.searchBtn.Enabled})

                   ClickRow(f, "佐藤花子")
                   f.TextBox3.Text = "50000"
                   f.enterBtn.PerformClick()
                   ' The record stays at index 0 and the count stays at 2, so the update rewrote
                   ' it and added nothing.
                   Assert.Equal("0050000", LiveSent(y)(0).CeSKin)
                   Assert.Equal(2, LiveSent(y).Count)

                   ' A new date in another year moves the record and its photo to that year.
                   ClickRow(f, "鈴木一郎")
                   f.DateTimePicker1.Value = New Date(y - 1, 6, 1)
                   f.enterBtn.PerformClick()
                   Assert.Equal({"佐藤花子"}, LiveSent(y).Select(Function(r) Trim(r.CeSAite)).ToArray())
                   ' 鈴木一郎 is added after 高橋次郎 and becomes the second record of last year. That is
                   ' why its photo is now found under number 2 in that year too.
                   Assert.Equal({"高橋次郎", "鈴木一郎"}, LiveSent(y - 1).Select(Function(r) Trim(r.CeSAite)).ToArray())
                   Assert.False(File.Exists(CeSPhotoFilePath(CStr(y), 2)))
                   Assert.True(File.Exists(CeSPhotoFilePath(CStr(y - 1), 2)))

                   ' Delete asks first.
                   ClickRow(f, "佐藤花子")
                   ' Answering answers Yes to every message box the click opens; only one box is
                   ' expected.
                   Dim asked = Answering(DialogResult.Yes, Sub() f.deleteBtn.PerformClick())
                   Assert.Equal({"削除してもいいですか？"}, asked)
                   ' Only live records are read, so the deleted record no longer counts, whether
                   ' it is flagged or removed.
                   Assert.Empty(LiveSent(y))
                   Assert.Equal(0, f.DataGridView1.RowCount)
                   Assert.True(App.frmMDIForm.MenuStrip1.Enabled)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AGiftWithoutPartnerIsRefused()
        Ui.Run(Sub()
                   NewRoot()
                   Dim f = App.frmSendInput
                   f.Show()
                   Pump()
                   ' An empty partner is refused first, even though an amount is given.
                   Dim said = Answering(DialogResult.OK, Sub() Enter(f, Today, "", "お中元", "3000", ""))
                   Assert.Equal({"相手先を入力して下さい"}, said)
                   ' With a partner, an empty amount together with an empty item is refused.
                   said = Answering(DialogResult.OK, Sub() Enter(f, Today, "佐藤花子", "お中元", "", ""))
                   Assert.Equal({"金額と品物のいずれか、あるいは両方を入力して下さい"}, said)
                   ' Neither refused entry may create this year's file.
                   Assert.False(File.Exists(ceremonyFolder & "\CeS" & Today.Year & ".dat"))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GiftsGivenAreListedByYearAndKeyword()
        Ui.Run(Sub()
                   NewRoot()
                   Dim y As Integer = Today.Year
                   Dim f = App.frmSendInput
                   f.Show()
                   Pump()
                   Enter(f, New Date(y, 3, 3), "佐藤花子", "結婚祝い", "30000", "食器")
                   Enter(f, New Date(y, 1, 5), "田中三郎", "新築祝い", "", "時計")
                   ' This record is entered and then deleted, so the list must leave out records
                   ' that are no longer live.
                   Enter(f, New Date(y, 4, 4), "消す人", "お見舞い", "3000", "")
                   ClickRow(f, "消す人")
                   Answering(DialogResult.Yes, Sub() f.deleteBtn.PerformClick())
                   ' Nothing is entered for last year, so the year list should skip it and offer
                   ' only y and y-2.
                   Enter(f, New Date(y - 2, 7, 7), "高橋次郎", "お中元", "5000", "ビール")
                   f.Close()

                   Dim l = App.frmSendList
                   l.Show()
                   Pump()
                   Assert.Equal({CStr(y), CStr(y - 2)}, l.ComboBox1.Items.Cast(Of String).ToArray())
                   Dim grid As DataGridView = l.DataGridView1
                   ' Newest year first, only its live records, sorted by date.
                   Assert.Equal({"田中三郎", "佐藤花子"}, Rows(grid, 1))
                   Assert.Equal("登録件数：2", App.frmMDIForm.ssLabel1.Text)
                   Assert.True(l.csvBtn.Enabled)
                   Fire(l, "DataGridView1_CellClick", New DataGridViewCellEventArgs(0, 0))
                   ' Row 0 is 田中三郎, who has no amount, so the amount label stays empty.
                   Assert.Equal("", l.Label12.Text)

                   ' The two words are split at the full-width space and both must match. 田中三郎's
                   ' 新築祝い matches 祝い, but 時計 is not 食器, so only 佐藤花子 remains.
                   l.TextBox1.Text = "祝い　食器"
                   l.searchBtn.PerformClick()
                   Assert.Equal({"佐藤花子"}, Rows(grid, 1))
                   Fire(l, "DataGridView1_CellClick", New DataGridViewCellEventArgs(0, 0))
                   ' The stored 30000 is shown with a thousands comma and 円.
                   Assert.Equal("30,000円", l.Label12.Text)
                   Assert.Equal("結婚祝い", l.Label15.Text)

                   l.TextBox1.Text = ""
                   ' Changing the year reloads the grid without searchBtn; the keyword is cleared
                   ' first so it cannot filter the result.
                   l.ComboBox1.SelectedIndex = 1
                   Assert.Equal({"高橋次郎"}, Rows(grid, 1))
                   l.Close()
               End Sub)
    End Sub
End Class

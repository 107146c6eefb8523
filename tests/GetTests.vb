''' <summary>いただき物: the ceremonies (frmGetDialog and the tree), frmGetInput with MdGet, frmGetList.</summary>
Public Class GetTests

    ''' <summary>
    ''' Opens frmGetDialog with its Link properties set as a caller would, types the name, clicks
    ''' update while answering Yes, and returns the messages shown. An empty list means the name was
    ''' accepted. Passing oldName and node makes the call a rename of that ceremony.
    ''' </summary>
    Friend Shared Function AddCeremony(radio As Integer, day As Date, name As String, Optional oldName As String = "", Optional node As String = "") As List(Of String)
        Dim d As New PelriRa.NX.frmGetDialog
        d.RadioLink = radio
        d.DateLink = day
        d.YYYYLink = day.Year.ToString("0000")
        d.NameLink = oldName
        d.NodeNameLink = node
        d.Show()
        Pump()
        d.TextBox1.Text = name
        Dim said = Answering(DialogResult.Yes, Sub()
                                                   d.updateBtn.PerformClick()
                                                   d.Close()
                                               End Sub)
        d.Dispose()
        Return said
    End Function

    ''' <summary>
    ''' Flattens the tree two levels deep into Name=Text strings, each year followed by its
    ''' ceremonies, in tree order.
    ''' </summary>
    Private Shared Function Nodes(tree As TreeView) As String()
        Return tree.Nodes.Cast(Of TreeNode).SelectMany(Function(y) {y.Name & "=" & y.Text}.Concat(y.Nodes.Cast(Of TreeNode).Select(Function(n) n.Name & "=" & n.Text))).ToArray()
    End Function

    ''' <summary>
    ''' f is an Object so the same helper serves frmGetInput and frmGetList through late binding on
    ''' TreeView1. The node is found by key anywhere in the tree, and indexing (0) throws if none
    ''' has that name. The private TreeViewClickSub is then called through reflection, as a click
    ''' would call it.
    ''' </summary>
    Friend Shared Sub OpenCeremony(f As Object, name As String)
        Dim tree As TreeView = f.TreeView1
        Dim node As TreeNode = tree.Nodes.Find(name, True)(0)
        tree.SelectedNode = node
        f.GetType().GetMethod("TreeViewClickSub", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {node})
    End Sub

    <Fact>
    Public Sub CeremoniesAreAddedRenamedRefusedAndDeleted()
        Ui.Run(Sub()
                   NewRoot()
                   ' Radio 1 keeps the full date in the file name. Radio 2 keeps only the year and
                   ' writes 0000 for month and day, as in CeR20230000法事.
                   Assert.Empty(AddCeremony(1, #2024-03-15#, "祖父の葬儀"))
                   Assert.Empty(AddCeremony(2, #2023-01-01#, "法事"))
                   Assert.True(File.Exists(ceremonyFolder & "\CeR20240315祖父の葬儀.dat"))
                   Assert.True(File.Exists(ceremonyFolder & "\CeR20230000法事.dat"))

                   ' Taken, and a character a Windows file name cannot hold: both refused.
                   Assert.Contains("指定した日付・冠婚葬祭名は登録済みです", AddCeremony(2, #2023-01-01#, "法事"))
                   ' Each of these characters brings the same refusal message.
                   For Each name In {"a/b", "a\b", "a?b"}
                       Assert.Contains("名称に不適当な文字（/*;:,\<>?|""など）が含まれています", AddCeremony(1, #2024-03-15#, name))
                   Next
                   ' Only the two accepted ceremonies left a file; the refused attempts wrote
                   ' nothing.
                   Assert.Equal(2, Directory.GetFiles(ceremonyFolder).Length)

                   ' Renaming moves the file and its photo folder.
                   Directory.CreateDirectory(ceremonyFolder & "\CeR20240315祖父の葬儀")
                   File.WriteAllBytes(ceremonyFolder & "\CeR20240315祖父の葬儀\1.jpg", {1})
                   ' Both the date, moved to 03/16, and the name change. The .dat file and the
                   ' folder with its photo follow under the new name.
                   Assert.Empty(AddCeremony(1, #2024-03-16#, "祖母の葬儀", "祖父の葬儀", "CeR20240315祖父の葬儀"))
                   Assert.False(File.Exists(ceremonyFolder & "\CeR20240315祖父の葬儀.dat"))
                   Assert.True(File.Exists(ceremonyFolder & "\CeR20240316祖母の葬儀.dat"))
                   Assert.True(File.Exists(ceremonyFolder & "\CeR20240316祖母の葬儀\1.jpg"))

                   ' The tree lists the years newest first, each with its ceremonies.
                   Dim f = App.frmGetInput
                   f.Show()
                   ' A year node is keyed Y plus the year, and its text adds the era. A dated
                   ' ceremony shows MM/dd and its name, and a year-only one shows its name alone.
                   Assert.Equal({"Y2024=2024年(令和6年)", "CeR20240316祖母の葬儀=03/16 祖母の葬儀", "Y2023=2023年(令和5年)", "CeR20230000法事=法事"}, Nodes(f.TreeView1))

                   ' Deleting removes the file and the photo folder, and the year left empty.
                   f.TreeView1.SelectedNode = f.TreeView1.Nodes.Find("CeR20240316祖母の葬儀", True)(0)
                   ' The handler is called directly, and Answering gives Yes to its confirmation.
                   Answering(DialogResult.Yes, Sub() f.csTvDelete_Click(Nothing, EventArgs.Empty))
                   Assert.False(File.Exists(ceremonyFolder & "\CeR20240316祖母の葬儀.dat"))
                   Assert.False(Directory.Exists(ceremonyFolder & "\CeR20240316祖母の葬儀"))
                   ' Y2024 is gone because no ceremony is left under it.
                   Assert.Equal({"Y2023=2023年(令和5年)", "CeR20230000法事=法事"}, Nodes(f.TreeView1))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AYearOnlyCeremonyMovesToTheYearChosen()
        Ui.Run(Sub()
                   NewRoot()
                   AddCeremony(2, #2023-01-01#, "法事")
                   Dim f = App.frmGetInput
                   f.Show()
                   OpenCeremony(f, "CeR20230000法事")
                   ' The dialog opens for the selected ceremony. Choosing 2021 sets the era label
                   ' and enables update.
                   WhenOpen(Of PelriRa.NX.frmGetDialog)(
                       Sub(d)
                           d.ComboBox1.SelectedItem = "2021"
                           Assert.Equal("令和3年", d.Label22.Text)
                           Assert.True(d.updateBtn.Enabled)
                           d.updateBtn.PerformClick()
                       End Sub,
                       Sub() f.csTvHenko_Click(Nothing, EventArgs.Empty))
                   ' Only the moved file remains, still with 0000 for month and day.
                   Assert.Equal({"CeR20210000法事.dat"}, Directory.GetFiles(ceremonyFolder).Select(Function(p) Path.GetFileName(p)).ToArray())
                   Assert.Equal({"Y2021=2021年(令和3年)", "CeR20210000法事=法事"}, Nodes(f.TreeView1))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GiftsReceivedAreAddedUpdatedDeletedAndListed()
        Ui.Run(Sub()
                   NewRoot()
                   AddCeremony(1, #2024-05-05#, "結婚式")
                   Dim f = App.frmGetInput
                   f.Show()
                   OpenCeremony(f, "CeR20240505結婚式")
                   ' The first amount is pasted with its comma and 円; only the digits are kept.
                   For Each g In {({"2024/05/03", "山田太郎", "30,000円", "", "1"}), ({"2024/05/01", "佐藤花子", "", "花瓶", "1"}), ({"2024/05/02", "鈴木一郎", "", "時計", ""})}
                       f.DateTimePicker1.Value = CDate(g(0))
                       f.ComboBox1.Text = g(1)
                       f.TextBox3.Text = g(2)
                       f.ComboBox2.Text = g(3)
                       If g(4) <> "" Then
                           f.PictureBox1.Image = New Bitmap(40, 30)
                           f.PictureBox2.Image = f.PictureBox1.Image
                       End If
                       f.enterBtn.PerformClick()
                   Next
                   ' Record 2 is 佐藤花子, the second entry, which has a photo flag, so its photo file
                   ' must exist.
                   Dim photo2 As String = CeRPhotoFilePath(2, CeRFileName)
                   Assert.True(File.Exists(photo2))

                   ' The update rewrites record 2 and, with no photo left, removes its file.
                   Fire(f, "DataGridView1_CellClick", New DataGridViewCellEventArgs(0, 1))
                   Assert.Equal("佐藤花子", f.ComboBox1.Text)
                   f.ComboBox3.Text = "タオル"
                   ' The photo is cleared before saving, so the update removes record 2's photo
                   ' file.
                   f.csPhotoDelete_Click(Nothing, EventArgs.Empty)
                   f.enterBtn.PerformClick()
                   Assert.False(File.Exists(photo2))

                   ' Deleting the middle row keeps each row's record number in its Tag.
                   Fire(f, "DataGridView1_CellClick", New DataGridViewCellEventArgs(0, 1))
                   Answering(DialogResult.Yes, Sub() f.deleteBtn.PerformClick())
                   Assert.Equal({"山田太郎", "鈴木一郎"}, Rows(f.DataGridView1, 1))
                   ' Column 4's Tag keeps the record numbers 1 and 3, not the row positions, so
                   ' later edits still reach the right record.
                   Assert.Equal({1, 3}, Enumerable.Range(0, f.DataGridView1.RowCount).Select(Function(i) CInt(f.DataGridView1(4, i).Tag)).ToArray())
                   f.Close()

                   ' The list shows the live records by date, with their count.
                   Dim l = App.frmGetList
                   l.Show()
                   OpenCeremony(l, "CeR20240505結婚式")
                   ' The list is ordered by date: 鈴木一郎 (05/02) comes before 山田太郎 (05/03), and the
                   ' deleted 佐藤花子 (05/01) is gone.
                   Assert.Equal({"鈴木一郎", "山田太郎"}, Rows(l.DataGridView1, 1))
                   ' The "30,000円" pasted earlier shows again with its thousands comma.
                   Assert.Equal("30,000", l.DataGridView1(2, 1).Value)
                   Assert.Equal("登録件数：2", App.frmMDIForm.ssLabel1.Text)
                   ' A gift of an item alone shows no amount.
                   Fire(l, "DataGridView1_CellClick", New DataGridViewCellEventArgs(0, 0))
                   ' Row 0 is 鈴木一郎, entered with the item 時計 and no amount.
                   Assert.Equal("", l.Label12.Text)
                   Assert.Equal("時計", l.Label13.Text)
                   l.Close()
               End Sub)
    End Sub

    ''' <summary>A click on a tool strip button, as the strip hands it on (Mono's PerformClick does not).</summary>
    Private Shared Sub Click(dialog As Form, button As ToolStripItem)
        Fire(dialog, "ToolStrip1_ItemClicked", New ToolStripItemClickedEventArgs(button))
    End Sub

    <Fact>
    Public Sub PhotoComesBackResizedTurnedAndCroppedAsShown()
        Ui.Run(Sub()
                   NewRoot()
                   Dim f = App.frmGetInput
                   f.Show()
                   ' A 2000×1000 image goes in as the same instance in both boxes.
                   f.PictureBox1.Image = New Bitmap(2000, 1000)
                   f.PictureBox2.Image = f.PictureBox1.Image
                   Dim shown As String = ""
                   WhenOpen(Of PelriRa.NX.frmSizeChange)(Sub(d)
                                                             Click(d, d.tsSmall)
                                                             Click(d, d.tsRight90)
                                                             shown = d.ssLabel12.Text
                                                             Click(d, d.tsSave)
                                                         End Sub, Sub() f.csPhotoSize_Click(Nothing, EventArgs.Empty))
                   ' 900×1800 after the quarter turn means 1800×900 before it, so tsSmall scaled
                   ' both sides of 2000×1000 by 0.9.
                   Assert.Equal(" 実ｻｲｽﾞ 900×1800", shown)
                   Assert.Equal(New Size(900, 1800), f.PictureBox1.Image.Size)
                   ' After saving, both boxes again hold one and the same Image object.
                   Assert.Same(f.PictureBox1.Image, f.PictureBox2.Image)

                   ' The frame is drawn on the preview; the crop is taken from the photo at the zoom shown.
                   Dim shownWidth As Integer
                   Dim saveable As Boolean
                   WhenOpen(Of PelriRa.NX.frmTrimming)(Sub(d)
                                                           shownWidth = d.PictureBox1.Width
                                                           ' Drags from (10,20) to (110,70) on the preview, a
                                                           ' frame of 100×50 in preview pixels.
                                                           Dim drag = Sub()
                                                                          Fire(d, "PictureBox1_MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 20, 0))
                                                                          Fire(d, "PictureBox1_MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 110, 70, 0))
                                                                          Fire(d, "PictureBox1_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 110, 70, 0))
                                                                      End Sub
                                                           drag()
                                                           shown = d.ssLabel6.Text
                                                           Click(d, d.tsTrimming)
                                                           ' A new frame, cancelled, leaves the crop applied and saveable.
                                                           drag()
                                                           Click(d, d.tsCancel)
                                                           saveable = d.tsSave.Enabled
                                                           Click(d, d.tsSave)
                                                       End Sub, Sub() f.csPhotoTrim_Click(Nothing, EventArgs.Empty))
                   Assert.Equal("ﾄﾘﾐﾝｸﾞｻｲｽﾞ 100×50", shown)
                   Assert.True(saveable)
                   ' The 900 pixels shown in shownWidth: the crop is the frame at that scale, unrounded.
                   Assert.True(shownWidth < 900)
                   ' For example, if shownWidth were 450, the crop would be 100×900/450 = 200 by
                   ' 50×900/450 = 100. CInt rounds only once, after the scaling.
                   Assert.Equal(New Size(CInt(100 * 900 / shownWidth), CInt(50 * 900 / shownWidth)), f.PictureBox1.Image.Size)
                   f.Close()
               End Sub)
    End Sub
End Class

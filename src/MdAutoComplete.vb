''' <summary>
''' Keeps per-form autocomplete histories in shared Hashtables, keyed by the entered text, with the
''' date it was first entered as the value. Each form's tables are saved to their own tab-separated
''' Shift_Jis file. For a given form, CeAcReadySub loads the history and CeAutoCompleteSetSub
''' switches the controls to Suggest mode over a custom source. aCompleteSetSub fills those controls
''' from a table, CeAutoCompleteSourceAddSub adds new text to the table, and CeAcDataSaveSub
''' rewrites the file. SendInput and GetInput share three tables, so a case must be loaded before it
''' is saved, or its file is rewritten from whatever the tables currently hold.
''' </summary>
Module MdAutoComplete
    ''' <summary>
    ''' Only the mode and source kind are set here, so the suggestions stay empty until
    ''' aCompleteSetSub assigns a collection; a para value that matches no case leaves every control
    ''' unchanged.
    ''' </summary>
    Public Sub CeAutoCompleteSetSub(ByVal para As String)
        ' オートコンプリート設定

        Select Case para
            Case "SendInput"
                frmSendInput.ComboBox1.AutoCompleteMode = Windows.Forms.AutoCompleteMode.Suggest
                frmSendInput.ComboBox2.AutoCompleteMode = Windows.Forms.AutoCompleteMode.Suggest
                frmSendInput.ComboBox3.AutoCompleteMode = Windows.Forms.AutoCompleteMode.Suggest
                frmSendInput.ComboBox4.AutoCompleteMode = Windows.Forms.AutoCompleteMode.Suggest
                frmSendInput.TextBox7.AutoCompleteMode = Windows.Forms.AutoCompleteMode.Suggest

                frmSendInput.ComboBox1.AutoCompleteSource = Windows.Forms.AutoCompleteSource.CustomSource
                frmSendInput.ComboBox2.AutoCompleteSource = Windows.Forms.AutoCompleteSource.CustomSource
                frmSendInput.ComboBox3.AutoCompleteSource = Windows.Forms.AutoCompleteSource.CustomSource
                frmSendInput.ComboBox4.AutoCompleteSource = Windows.Forms.AutoCompleteSource.CustomSource
                frmSendInput.TextBox7.AutoCompleteSource = Windows.Forms.AutoCompleteSource.CustomSource
            Case "SendList"
                frmSendList.TextBox1.AutoCompleteMode = Windows.Forms.AutoCompleteMode.Suggest
                frmSendList.TextBox1.AutoCompleteSource = Windows.Forms.AutoCompleteSource.CustomSource
            Case "GetInput"
                frmGetInput.ComboBox1.AutoCompleteMode = Windows.Forms.AutoCompleteMode.Suggest
                frmGetInput.ComboBox2.AutoCompleteMode = Windows.Forms.AutoCompleteMode.Suggest
                frmGetInput.ComboBox3.AutoCompleteMode = Windows.Forms.AutoCompleteMode.Suggest

                frmGetInput.ComboBox1.AutoCompleteSource = Windows.Forms.AutoCompleteSource.CustomSource
                frmGetInput.ComboBox2.AutoCompleteSource = Windows.Forms.AutoCompleteSource.CustomSource
                frmGetInput.ComboBox3.AutoCompleteSource = Windows.Forms.AutoCompleteSource.CustomSource
            Case "Search"
                frmSearch.ComboBox3.AutoCompleteMode = Windows.Forms.AutoCompleteMode.Suggest
                frmSearch.ComboBox3.AutoCompleteSource = Windows.Forms.AutoCompleteSource.CustomSource
            Case "PhotoSearch"
                frmPhotoSearch.ComboBox3.AutoCompleteMode = Windows.Forms.AutoCompleteMode.Suggest
                frmPhotoSearch.ComboBox3.AutoCompleteSource = Windows.Forms.AutoCompleteSource.CustomSource
        End Select
    End Sub

    Public Sub CeAcReadySub(ByVal para As String)
        ' オートコンプリートのためのレディー

        Select Case para
            Case "SendInput"
                ' Every table filled from this file is cleared first, so reloading replaces
                ' entries rather than merging them; codes 1 to 5 match the codes CeAcDataSaveSub
                ' writes for this case.
                CeSAiteHt.Clear()
                CeSRiyuHt.Clear()
                CeSButuHt.Clear()
                CeSKaesiHt.Clear()
                CeSendInputHt.Clear()

                ' A missing file, as left after saving tables that had nothing to keep, just
                ' leaves the cleared tables empty.
                If System.IO.File.Exists(CeSendInputAcDataFile) Then
                    Dim sReader As String() = System.IO.File.ReadAllLines(CeSendInputAcDataFile, System.Text.Encoding.GetEncoding("Shift_Jis"))

                    For i As Integer = 0 To sReader.GetUpperBound(0)
                        Dim buff As String() = sReader(i).Split(vbTab)
                        ' Padding to three slots keeps buff(1) and buff(2) indexable on short
                        ' lines. A blank line becomes code "" and matches no case. A line
                        ' "1<tab>abc" stores abc with Nothing as its date, and the save step later
                        ' drops it because that is not a date. Any fields past the third are
                        ' discarded.
                        ReDim Preserve buff(2)

                        Select Case buff(0)
                            Case "1"
                                ' Hashtable.Add throws on a key already present, so the same text
                                ' appearing twice under one code ends the load with an exception.
                                CeSAiteHt.Add(buff(1), buff(2))
                            Case "2"
                                CeSRiyuHt.Add(buff(1), buff(2))
                            Case "3"
                                CeSButuHt.Add(buff(1), buff(2))
                            Case "4"
                                CeSKaesiHt.Add(buff(1), buff(2))
                            Case "5"
                                CeSendInputHt.Add(buff(1), buff(2))
                        End Select
                    Next i
                End If
            Case "SendList"
                CeSendListHt.Clear()

                If System.IO.File.Exists(CeSendListAcDataFile) Then
                    Dim sReader As String() = System.IO.File.ReadAllLines(CeSendListAcDataFile, System.Text.Encoding.GetEncoding("Shift_Jis"))

                    For i As Integer = 0 To sReader.GetUpperBound(0)
                        Dim buff As String() = sReader(i).Split(vbTab)
                        ReDim Preserve buff(2)

                        Select Case buff(0)
                            Case "1"
                                CeSendListHt.Add(buff(1), buff(2))
                        End Select
                    Next i
                End If
            Case "GetInput"
                ' These are the same three tables SendInput uses, filled here from the GetInput
                ' file under codes 1, 3 and 4; lines with codes 2 or 5 in this file are ignored.
                CeSAiteHt.Clear()
                CeSButuHt.Clear()
                CeSKaesiHt.Clear()

                If System.IO.File.Exists(CeGetAcDataFile) Then
                    Dim sReader As String() = System.IO.File.ReadAllLines(CeGetAcDataFile, System.Text.Encoding.GetEncoding("Shift_Jis"))

                    For i As Integer = 0 To sReader.GetUpperBound(0)
                        Dim buff As String() = sReader(i).Split(vbTab)
                        ReDim Preserve buff(2)

                        Select Case buff(0)
                            Case "1"
                                CeSAiteHt.Add(buff(1), buff(2))
                            Case "3"
                                CeSButuHt.Add(buff(1), buff(2))
                            Case "4"
                                CeSKaesiHt.Add(buff(1), buff(2))
                        End Select
                    Next i
                End If
            Case "Search"
                CeSearchHt.Clear()

                If System.IO.File.Exists(CeSearchAcDataFile) Then
                    Dim sReader As String() = System.IO.File.ReadAllLines(CeSearchAcDataFile, System.Text.Encoding.GetEncoding("Shift_Jis"))

                    For i As Integer = 0 To sReader.GetUpperBound(0)
                        Dim buff As String() = sReader(i).Split(vbTab)
                        ReDim Preserve buff(2)

                        Select Case buff(0)
                            Case "1"
                                CeSearchHt.Add(buff(1), buff(2))
                        End Select
                    Next i
                End If
            Case "PhotoSearch"
                CePhotoSearchHt.Clear()

                If System.IO.File.Exists(CePhotoSearchAcDataFile) Then
                    Dim sReader As String() = System.IO.File.ReadAllLines(CePhotoSearchAcDataFile, System.Text.Encoding.GetEncoding("Shift_Jis"))

                    For i As Integer = 0 To sReader.GetUpperBound(0)
                        Dim buff As String() = sReader(i).Split(vbTab)
                        ReDim Preserve buff(2)

                        Select Case buff(0)
                            Case "1"
                                CePhotoSearchHt.Add(buff(1), buff(2))
                        End Select
                    Next i
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The control is taken as Object and its Text is read late-bound. Text is trimmed, blanks are
    ''' skipped, and existing keys are left alone, so the stored date records when the text was
    ''' first added, not when it was last used, and that date decides when the entry expires on
    ''' save.
    ''' </summary>
    Public Sub CeAutoCompleteSourceAddSub(ByRef CeHt As Hashtable, ByRef tBox As Object)
        'AutoCompleteSource 追加 （フォーム終了時：ただし、通常終了時のみ）

        Dim buff As String = Trim(tBox.Text)
        If buff <> "" Then
            If Not CeHt.ContainsKey(buff) Then
                '新規の時、追加する
                CeHt.Add(buff, Today.ToString("yyyy/MM/dd"))
            End If
        End If
    End Sub

    Public Sub CeAcDataSaveSub(ByVal para As String)
        'オートコンプリートデータの保存

        Select Case para
            Case "SendInput"
                Dim sWriter As New System.IO.StreamWriter(CeSendInputAcDataFile, False, System.Text.Encoding.GetEncoding("Shift_Jis"))

                CeAcDataSaveEngineSub(CeSAiteHt, "1", sWriter)
                CeAcDataSaveEngineSub(CeSRiyuHt, "2", sWriter)
                CeAcDataSaveEngineSub(CeSButuHt, "3", sWriter)
                CeAcDataSaveEngineSub(CeSKaesiHt, "4", sWriter)
                CeAcDataSaveEngineSub(CeSendInputHt, "5", sWriter)

                sWriter.Close()

                Dim fInfo As New System.IO.FileInfo(CeSendInputAcDataFile)
                ' The writer was opened with append False and closed before the length check, so
                ' the file holds exactly the entries that passed the age filter; if none passed,
                ' the empty file is removed and the next CeAcReadySub starts with empty tables.
                If fInfo.Length = 0 Then
                    System.IO.File.Delete(CeSendInputAcDataFile)
                End If
            Case "SendList"
                Dim sWriter As New System.IO.StreamWriter(CeSendListAcDataFile, False, System.Text.Encoding.GetEncoding("Shift_Jis"))

                CeAcDataSaveEngineSub(CeSendListHt, "1", sWriter)

                sWriter.Close()

                Dim fInfo As New System.IO.FileInfo(CeSendListAcDataFile)
                If fInfo.Length = 0 Then
                    System.IO.File.Delete(CeSendListAcDataFile)
                End If
            Case "GetInput"
                Dim sWriter As New System.IO.StreamWriter(CeGetAcDataFile, False, System.Text.Encoding.GetEncoding("Shift_Jis"))

                ' This writes the shared tables into the GetInput file, so whatever SendInput left
                ' in them is saved here too unless CeAcReadySub reloaded them for GetInput first.
                CeAcDataSaveEngineSub(CeSAiteHt, "1", sWriter)
                CeAcDataSaveEngineSub(CeSButuHt, "3", sWriter)
                CeAcDataSaveEngineSub(CeSKaesiHt, "4", sWriter)

                sWriter.Close()

                Dim fInfo As New System.IO.FileInfo(CeGetAcDataFile)
                If fInfo.Length = 0 Then
                    System.IO.File.Delete(CeGetAcDataFile)
                End If
            Case "Search"
                Dim sWriter As New System.IO.StreamWriter(CeSearchAcDataFile, False, System.Text.Encoding.GetEncoding("Shift_Jis"))

                CeAcDataSaveEngineSub(CeSearchHt, "1", sWriter)

                sWriter.Close()

                Dim fInfo As New System.IO.FileInfo(CeSearchAcDataFile)
                If fInfo.Length = 0 Then
                    System.IO.File.Delete(CeSearchAcDataFile)
                End If
            Case "PhotoSearch"
                Dim sWriter As New System.IO.StreamWriter(CePhotoSearchAcDataFile, False, System.Text.Encoding.GetEncoding("Shift_Jis"))

                CeAcDataSaveEngineSub(CePhotoSearchHt, "1", sWriter)

                sWriter.Close()

                Dim fInfo As New System.IO.FileInfo(CePhotoSearchAcDataFile)
                If fInfo.Length = 0 Then
                    System.IO.File.Delete(CePhotoSearchAcDataFile)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Each entry is written as code, key and value joined by tabs, the layout CeAcReadySub splits;
    ''' values that do not parse as dates are skipped.
    ''' </summary>
    Private Sub CeAcDataSaveEngineSub(ByRef CeHt As Hashtable, ByVal CeNo As String, ByRef sWriter As System.IO.StreamWriter)
        '書き出し部のエンジン（共通部）　（フォームデータの上書きテーブル書き込み)

        For Each buff As String In CeHt.Keys
            If IsDate(CeHt(buff)) Then
                ' The comparison is strict: an entry dated exactly one year before today is
                ' dropped and one dated a day later is kept, so history ages out a year after it
                ' was first entered.
                If CDate(CeHt(buff)) > Today.AddYears(-1) Then
                    'ちょうど一年前の日付より後のものだけを書き出す
                    sWriter.WriteLine(CeNo & vbTab & buff & vbTab & CeHt(buff))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' A fresh collection is built from the table keys only, so the date values are never shown.
    ''' The property is set late-bound on the Object, and the suggestions follow the Hashtable's
    ''' enumeration order.
    ''' </summary>
    Public Sub aCompleteSetSub(ByRef cBox As Object, ByRef hTable As Hashtable)
        'オートコンプリートセット

        Dim acs As New Windows.Forms.AutoCompleteStringCollection

        For Each str As String In hTable.Keys
            acs.Add(str)
        Next str

        cBox.AutoCompleteCustomSource = acs
        ' Clearing the local variable does not affect the control, which keeps its own reference
        ' to the collection.
        acs = Nothing
    End Sub
End Module

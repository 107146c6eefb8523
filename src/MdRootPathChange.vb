''' <summary>
''' Moves the data to a new root folder by copying the whole current root after a chain of
''' confirmations and a free-space check. RootPathChange sizes the source with the recursive
''' GetDirectorySize and copies it with the recursive directoryCopySub, which rebuilds the tree
''' under the destination.
''' </summary>
Module MdRootPathChange
    Public Function RootPathChange(ByRef sourceFolder As String, ByRef destFolder As String, ByRef lbl As System.Windows.Forms.Label) As Boolean


        If MsgBox("ルートフォルダの変更が指定されました。" & vbNewLine & vbNewLine & _
                  "このまま続行すると、" & vbNewLine & _
                  "現在のルートフォルダ " & sourceFolder & " に含まれる全てのデータを、" & vbNewLine & _
                  "新しいルートフォルダ " & destFolder & " にコピーします。" & vbNewLine & vbNewLine & _
                  "このまま続行してもよろしいですか？", vbYesNo + vbInformation + vbMsgBoxSetForeground) = vbNo Then
            Return False
        End If

        MsgBox("他の徒然シリーズが起動中の場合は停止して下さい｡ ", vbInformation + vbMsgBoxSetForeground)


        If MsgBox("容量が十分か否かチェックします", vbOKCancel + vbMsgBoxSetForeground) = vbCancel Then
            Return False
        End If

        '指定されたフォルダへの十分な空き容量があるかどうか
        Dim dInfo As New System.IO.DriveInfo(destFolder)
        Dim target As New System.IO.DirectoryInfo(sourceFolder)
        ' Both sides are truncated to whole KiB before comparing: with 10,240 bytes free and a
        ' 10,700-byte source, both become 10, the test is false, and the copy proceeds.
        If Int(dInfo.AvailableFreeSpace / 1024) < Int(GetDirectorySize(target) / 1024) Then
            MsgBox("新しいルートフォルダを作成するための十分な空き容量がありません。処理を中断します", vbCritical Or vbQuestion Or vbMsgBoxSetForeground, "徒然Ceremony.NX")
            Return False
        End If


        MsgBox("ＯＫボタンを押すと、ルートフォルダの変更処理を開始します｡ ", vbInformation + vbMsgBoxSetForeground, "徒然Ceremony.NX")

        lbl.Text = "ルートフォルダを変更しています。暫くお待ち下さい。"
        ' DoEvents lets the label repaint before the long copy occupies the UI thread.
        Application.DoEvents()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Try
            directoryCopySub(sourceFolder, destFolder)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            lbl.Text = ""
            MsgBox("新ルートフォルダへのコピー中に異常が発生しました（" & Err.Number & "）。処理を中断します｡", vbCritical Or vbQuestion Or vbMsgBoxSetForeground, "徒然Ceremony.NX")
            Return False
        End Try

        System.Windows.Forms.Cursor.Current = Cursors.Default
        lbl.Text = ""

        MsgBox("ルートフォルダの変更処理が正常に終了しました｡ " & vbNewLine & _
               "これからは " & destFolder & " をルートフォルダとして利用します。" & vbNewLine & vbNewLine & _
               "徒然Ceremony.NXが自動的に閉じられますので、利用を続ける場合は再起動して下さい。", vbInformation + vbMsgBoxSetForeground, "徒然Ceremony.NX")


        ' Only this path returns True; every cancel and every failure returns False.
        Return True
    End Function

    ''' <summary>
    ''' Sums the file lengths in this folder and, recursively, in every subfolder; an empty tree
    ''' gives 0.
    ''' </summary>
    Public Function GetDirectorySize(ByVal dirInfo As System.IO.DirectoryInfo) As Int64
        Dim size As Int64 = 0

        'ディレクトリ内のすべてのファイルの合計サイズを計算する
        Dim fi As System.IO.FileInfo
        For Each fi In dirInfo.GetFiles()
            size += fi.Length
        Next fi

        'サブディレクトリのサイズを再帰的に計算し、加算する
        Dim di As System.IO.DirectoryInfo
        For Each di In dirInfo.GetDirectories()
            size += GetDirectorySize(di)
        Next di

        Return size
    End Function

    Public Sub directoryCopySub(ByVal sourceDirName As String, ByVal destDirName As String)

        'コピー先のディレクトリがないときは作る
        If Not System.IO.Directory.Exists(destDirName) Then
            ' Attributes are copied only when the folder is created here; an existing destination
            ' keeps its own.
            System.IO.Directory.CreateDirectory(destDirName)
            '属性もコピー
            System.IO.File.SetAttributes(destDirName, System.IO.File.GetAttributes(sourceDirName))
        End If

        '末尾が区切り文字でなければ区切り文字を付け加える
        If destDirName(destDirName.Length - 1) <> System.IO.Path.DirectorySeparatorChar Then
            ' The trailing separator lets names be appended directly, so D:\Root plus a.txt gives
            ' D:\Root\a.txt rather than D:\Roota.txt.
            destDirName = destDirName + System.IO.Path.DirectorySeparatorChar
        End If

        'コピー元のディレクトリにあるファイルをコピー
        Dim fs As String() = System.IO.Directory.GetFiles(sourceDirName)
        Dim f As String
        Dim file As String
        For Each f In fs
            '指定されたファイル名でコピー
            file = destDirName + System.IO.Path.GetFileName(f)
            ' True overwrites a file of the same name already in the destination.
            System.IO.File.Copy(f, file, True)
        Next f

        'コピー元のディレクトリにあるサブディレクトリについて、再帰的に呼び出す
        Dim ds As String() = System.IO.Directory.GetDirectories(sourceDirName)
        Dim d As String
        For Each d In ds
            ' Each subfolder is copied into a same-named folder under the destination by repeating
            ' the whole procedure at that level.
            directoryCopySub(d, destDirName + System.IO.Path.GetFileName(d))
        Next d
    End Sub
End Module

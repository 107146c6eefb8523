' Prepares the application at launch. It settles on a data root folder, Cere_Path, and stores it
' and the startup path in the per-user VB settings under "PelriRa\Startup". It then resets
' attributes under that folder, loads colours and paths, and may show a login dialog and a timed
' splash. The root comes from the saved PATH setting or, on first run, from rootDrive.
' RootFolderAssignSub then checks it and may replace it through a folder picker or end the
' process, so Cere_Path must be final before FileAttrResetSub walks it. A second launch only
' raises a warning in the running instance.
Imports System.IO
Imports TALNOREL_ClassLibrary

Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Starts as "" so that with no arguments the splash branch below is taken; the empty
            ' loop leaves the last argument here, e.g. arguments "a" "b" give "b".
            Dim argument As String = ""
            For Each argument In My.Application.CommandLineArgs
            Next argument

            ' Rewritten on every launch, so it always reflects the folder the current executable
            ' runs from.
            SaveSetting("PelriRa", "Startup", "App_Path", System.Windows.Forms.Application.StartupPath)

            ' GetSetting returns "" when the key is missing, which marks a first run and selects
            ' the default root below.
            Cere_Path = GetSetting("PelriRa", "Startup", "PATH")

            If Cere_Path = "" Then
                Cere_Path = rootDrive() + "Ceremony_Folder\"
                SaveSetting("PelriRa", "Startup", "PATH", Cere_Path)

                ' Only the default path is created here; a saved path whose folder is missing is
                ' handled interactively by RootFolderAssignSub.
                If Not Directory.Exists(Cere_Path) Then
                    Directory.CreateDirectory(Cere_Path)
                End If
            End If

            ' May replace Cere_Path or terminate the process, so it has to run before anything
            ' reads the folder.
            RootFolderAssignSub()

            ' Skipping the reset for a missing Cere_Path avoids GetFiles throwing.
            If Directory.Exists(Cere_Path) Then
                FileAttrResetSub(Cere_Path)
            End If

            registryGetSub() 'レジストリGET

            Dim BCC As New BaseColorComp(BaseColor, "render") 'ベース色の処理

            BaseColor = BCC.BaseColorPro
            BaseMiddleColor = BCC.BaseMiddleColorPro
            BaseMiddleColor2 = BCC.BaseMiddleColor2Pro
            BaseLightColor = BCC.BaseLightColorPro

            fPathCreateSub()

            If Directory.Exists(ceremonyFolder) = False Then
                Directory.CreateDirectory(ceremonyFolder)
            End If

            If loginFlag = True Then
                frmLogin.ShowDialog()
            End If

            If argument = "" Then
                If midashiSw = 0 Then
                    frmSplash.Show()
                    ' Busy-waits for two seconds while pumping messages, so the splash paints and
                    ' the UI stays responsive before it closes.
                    Dim time As Date = Date.Now.AddMilliseconds(2000)

                    While (time > Date.Now)
                        My.Application.DoEvents()
                    End While
                    frmSplash.Close()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Fires in the first instance when the application is launched again; the new launch does
        ''' not run its own startup.
        ''' </summary>
        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            MsgBox("既に起動されています。２重起動はできません", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "徒然Ceremony.NX")
        End Sub

        ''' <summary>
        ''' Prefers a ready D drive, e.g. returns "D:\"; otherwise it returns the root of the
        ''' startup folder, e.g. "C:\" for C:\Apps\Tool.
        ''' </summary>
        Public Function rootDrive() As String

            Dim driveObj As DriveInfo = Nothing
            Dim dirRoot As String

            ' Mono throws for a drive D that does not exist, where Windows answers "not ready".
            Try
                driveObj = New DriveInfo("D")
            Catch ex As ArgumentException
            End Try

            If driveObj IsNot Nothing AndAlso driveObj.IsReady Then
                dirRoot = "D:\"
            Else
                dirRoot = System.IO.Path.GetPathRoot(System.Windows.Forms.Application.StartupPath)
            End If
            Return dirRoot
        End Function

        Private Sub RootFolderAssignSub()

            Try

                ' Resolves the drive that holds Cere_Path; Left(driveObj.ToString, 2) below turns
                ' its name, e.g. "D:\", into "D:" for the messages.
                Dim driveObj As DriveInfo = My.Computer.FileSystem.GetDriveInfo(Cere_Path)

                If Not driveObj.IsReady Then
                    Dim msgResult As MsgBoxResult = MsgBox("ルートフォルダがあるドライブ（" & Left(driveObj.ToString, 2) & "）" & "が利用可能な状態ではありません" & ControlChars.CrLf & ControlChars.CrLf &
                                               "他のフォルダをルートフォルダとして割り当てる場合は「はい」、" & ControlChars.CrLf &
                                                          "起動を中止する場合は「いいえ」をクリックして下さい。", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "徒然Ceremony.NX")

                    ' Yes lets the user pick another folder, saved with a trailing backslash to
                    ' match the default format; No or cancelling the picker ends the process at
                    ' once.
                    Select Case msgResult
                        Case MsgBoxResult.Yes
                            Using frm As New FolderBrowserDialog()
                                frm.RootFolder = System.Environment.SpecialFolder.MyComputer
                                frm.ShowNewFolderButton = True 'デフォルトはTrue
                                frm.Description = "ルートフォルダとして割り当てるフォルダを指定して下さい"

                                If frm.ShowDialog() = DialogResult.OK Then
                                    Cere_Path = frm.SelectedPath & "\"
                                    SaveSetting("PelriRa", "Startup", "PATH", Cere_Path)

                                Else
                                    End
                                End If
                            End Using
                        Case MsgBoxResult.No
                            End
                    End Select

                Else


                    If Not Directory.Exists(Cere_Path) Then
                        Dim msgResult As MsgBoxResult = MsgBox(Left(driveObj.ToString, 2) & "ドライブにルートフォルダが存在しません。" & ControlChars.CrLf & ControlChars.CrLf &
                                                        "現在のフォルダ名で新しくルートフォルダを作成する場合は「はい」、" & ControlChars.CrLf &
                                                            "他のフォルダをルートフォルダとして割り当てる場合は「いいえ」、" & ControlChars.CrLf &
                                                            "起動を中止する場合は「キャンセル」をクリックして下さい。", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "徒然Ceremony.NX")

                        ' Yes recreates the missing folder under its current name, No opens the
                        ' folder picker, and Cancel ends the process.
                        Select Case msgResult
                            Case vbYes
                                Directory.CreateDirectory(Cere_Path) '現在のフォルダ名でルートフォルダを作成
                            Case vbCancel
                                End
                            Case vbNo

                                Using frm As New FolderBrowserDialog()
                                    frm.RootFolder = System.Environment.SpecialFolder.MyComputer
                                    frm.ShowNewFolderButton = True 'デフォルトはTrue
                                    frm.Description = "ルートフォルダとして割り当てるフォルダを指定して下さい"

                                    If frm.ShowDialog() = DialogResult.OK Then
                                        Cere_Path = frm.SelectedPath & "\"
                                        SaveSetting("PelriRa", "Startup", "PATH", Cere_Path)
                                    Else
                                        End
                                    End If
                                End Using
                        End Select
                    End If
                End If
            Catch ex As Exception
                ' Any exception during the checks, such as an invalid path, ends the application
                ' after this message.
                MsgBox("データ用のルートフォルダを割り当てることができませんでした。起動を中止します 。", MsgBoxStyle.Exclamation, "徒然Ceremony.NX")
                End

            End Try

        End Sub

        ''' <summary>
        ''' Walks the tree depth first and applies the same reset to every file and subfolder below
        ''' DirName.
        ''' </summary>
        Private Sub FileAttrResetSub(ByVal DirName As String)

            '対象のディレクトリ内にある全てのファイルを取得
            Dim files() As String = IO.Directory.GetFiles(DirName)
            For Each f As String In files
                IO.File.SetAttributes(f, IO.FileAttributes.Normal)
                ' SetAttributes replaces the whole attribute set, so the item ends with only
                ' Archive, which clears flags such as ReadOnly, Hidden and System.
                IO.File.SetAttributes(f, IO.FileAttributes.Archive)
            Next f

            '対象のディレクトリ内にある全てのディレクトリを取得
            Dim dirs() As String = IO.Directory.GetDirectories(DirName)
            For Each d As String In dirs
                IO.File.SetAttributes(d, IO.FileAttributes.Normal)
                IO.File.SetAttributes(d, IO.FileAttributes.Archive)

                '再帰的に処理をくり返す
                FileAttrResetSub(d)
            Next d

        End Sub
    End Class

End Namespace

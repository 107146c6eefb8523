Imports System.Diagnostics

''' <summary>The small dialogs: the login at the start and the search results' pop-up.</summary>
Public Class DialogTests

    ''' <summary>
    ''' The login checks the typed text against the global Password1 set just above. A wrong entry
    ''' must show exactly one message and leave the dialog open, and only the right entry may close
    ''' it.
    ''' </summary>
    <Fact>
    Public Sub LoginGoesOnOnlyWithThePassword()
        Ui.Run(Sub()
                   Password1 = "ひみつ"
                   Dim f = App.frmLogin
                   Dim said As List(Of String) = Nothing
                   Dim stillOpen As Boolean
                   ' WhenOpen's first action works on the dialog once it is up, and the second
                   ' action is what opens it modally. The last OK click must close the dialog,
                   ' because ShowDialog would not return otherwise.
                   WhenOpen(Of PelriRa.NX.frmLogin)(Sub(d)
                                                        d.TextBox1.Text = "ちがう"
                                                        said = Answering(DialogResult.OK, Sub() d.okBtn.PerformClick())
                                                        ' Visible is read between the two clicks so the
                                                        ' check applies to the wrong password only.
                                                        stillOpen = d.Visible
                                                        d.TextBox1.Text = "ひみつ"
                                                        d.okBtn.PerformClick()
                                                    End Sub, Sub() f.ShowDialog())
                   Assert.Equal({"パスワードが違います"}, said)
                   Assert.True(stillOpen)
                   Assert.False(f.Visible)
                   f.Dispose()
               End Sub)
    End Sub

    ''' <summary>
    ''' The built executable runs under mono in a separate process, because a program that ends at
    ''' its login cannot be observed from inside the test process.
    ''' </summary>
    <Fact>
    Public Sub CancelAtTheLoginEndsTheProgram()
        ' The real program, started with login on, as a user would start it.
        Dim home As String = Path.Combine(Path.GetTempPath(), "pelrira-home-" & Guid.NewGuid().ToString("N"))
        ' The settings file goes under a fresh HOME, with a Guid keeping runs apart, so the
        ' started program reads loginFlag True and the password from it.
        Dim keys As String = Path.Combine(home, ".mono/registry/CurrentUser/software/vb and vba program settings/pelrira/startup")
        Directory.CreateDirectory(keys)
        File.WriteAllText(Path.Combine(keys, "values.xml"),
            "<values><value name=""PATH"" type=""string"">" & home & "/</value>" &
            "<value name=""loginFlag"" type=""string"">True</value>" &
            "<value name=""Password1"" type=""string"">ひみつ</value>" &
            "<value name=""midashiSw"" type=""string"">1</value></values>")
        ' UseShellExecute must be False, or the HOME set in EnvironmentVariables would not reach
        ' the child process.
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PelriRaNX.exe") & """") With {.UseShellExecute = False}
        start.EnvironmentVariables("HOME") = home
        Using app As Process = Process.Start(start)
            ' The login's buttons are mapped together; xdotool matches "OK" but not "キャンセル".
            Dim okButton As String = ""
            ' Polls up to 100 times, 200 ms apart, which gives the login window about 20 seconds
            ' to show its OK button.
            For i As Integer = 1 To 100
                okButton = XDo("search --onlyvisible --name ^OK$").Trim()
                If okButton <> "" Then Exit For
                Threading.Thread.Sleep(200)
            Next
            Assert.NotEqual("", okButton)
            ' キャンセル sits 96 pixels to the right of OK.
            XDo("mousemove --window " & okButton.Split(CChar(vbLf))(0) & " 141 14 click 1")
            Dim ended As Boolean = app.WaitForExit(20000)
            ' The program is killed on timeout so it does not outlive the test; the assert below
            ' still fails.
            If Not ended Then app.Kill()
            Assert.True(ended, "the program went on after the login was cancelled")
        End Using
    End Sub

    ''' <summary>
    ''' Runs xdotool and returns all of its standard output. The output is read to the end before
    ''' WaitForExit, so a full pipe cannot block the child.
    ''' </summary>
    Private Shared Function XDo(args As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim text As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return text
        End Using
    End Function

    <Fact>
    Public Sub PopupShowsTheAmountInYenFromEitherSearch()
        Ui.Run(Sub()
                   ' Each case pairs the KingakuLink given with the label text expected. A comma
                   ' string and a zero-padded seven-digit string both show 12,500円, while an empty
                   ' string and all zeros show nothing.
                   For Each c In {({"12,500", "12,500円"}), ({"0012500", "12,500円"}), ({"", ""}), ({"0000000", ""})}
                       Dim p As New PelriRa.NX.frmPopup
                       p.SRKubunLink = 2
                       p.KingakuLink = c(0)
                       p.pFileNameLink = ""
                       p.Show()
                       Assert.Equal(c(1), p.Label15.Text)
                       Assert.Equal("催事名", p.Label2.Text)
                       p.Close()
                   Next
               End Sub)
    End Sub
End Class

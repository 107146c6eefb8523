Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms and modules on one long-lived UI thread, as the program itself does,
''' against a fresh root folder in a temporary directory.
''' </summary>
Friend Module Ui
    Private host As Form

    ''' <summary>Runs the action on the UI thread; its exceptions reach the test.</summary>
    Public Sub Run(action As Action)
        If host Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    host = New Form With {.ShowInTaskbar = False}
                                    Dim h = host.Handle
                                    ready.Set()
                                    Application.Run()
                                End Sub)
            t.IsBackground = True
            t.SetApartmentState(ApartmentState.STA)
            t.Start()
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        host.Invoke(New Action(Sub()
                                   Try
                                       action()
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                               End Sub))
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>A new empty root folder, set up as MyApplication's Startup sets it up.</summary>
    Public Function NewRoot() As String
        Dim root As String = Path.Combine(Path.GetTempPath(), "pelrira-" & Guid.NewGuid().ToString("N")) & "\"
        Cere_Path = root
        fPathCreateSub()
        Directory.CreateDirectory(ceremonyFolder)
        perDpiX = 1 : perDpiY = 1
        startYYYY = Today.Year - 3
        Return root
    End Function

    ''' <summary>
    ''' Answers every message box that opens while the action runs with the given result, and
    ''' returns the texts of the boxes answered.
    ''' </summary>
    Public Function Answering(result As DialogResult, action As Action) As List(Of String)
        Dim seen As New List(Of String)
        WhileTicking(Sub(timer)
                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                             If f.GetType().Name = "MessageBoxForm" Then
                                 seen.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                 f.DialogResult = result
                             End If
                         Next
                     End Sub, action)
        Return seen
    End Function

    ''' <summary>
    ''' Runs the steps once on the dialog of type T that the action opens with ShowDialog.
    ''' </summary>
    Public Sub WhenOpen(Of T As Form)(steps As Action(Of T), action As Action)
        Dim failure As Exception = Nothing
        WhileTicking(Sub(timer)
                         Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                         If dialog IsNot Nothing AndAlso dialog.Visible Then
                             timer.Stop()
                             Try
                                 steps(dialog)
                             Catch ex As Exception
                                 failure = ex
                                 dialog.Dispose()
                             End Try
                         End If
                     End Sub, action)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Runs the action, which opens a modal window with its own loop, while a timer calls tick
    ''' every 100 ms on the UI thread.
    ''' </summary>
    Private Sub WhileTicking(tick As Action(Of Windows.Forms.Timer), action As Action)
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub() tick(timer)
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>Lets the shown forms handle their pending messages (Shown and the like).</summary>
    Public Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
            Thread.Sleep(20)
        Next
    End Sub
End Module

Friend Module Program
    ''' <summary>The program's default form instances (My.Forms).</summary>
    Public Function App() As PelriRa.NX.My.MyProject.MyForms
        Return PelriRa.NX.My.MyProject.Forms
    End Function

    ''' <summary>Raises a form's private event handler, as the control's event would.</summary>
    Public Sub Fire(target As Object, handler As String, e As EventArgs)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(target, {target, e})
    End Sub

    ''' <summary>The grid's rows, each as its cells in the given columns joined with "|".</summary>
    Public Function Rows(grid As DataGridView, ParamArray columns() As Integer) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", columns.Select(Function(c) CStr(r.Cells(c).Value)))).ToArray()
    End Function

    ''' <summary>The live records (flag "0") of a gifts-given file, read with MdSend.</summary>
    Public Function LiveSent(yyyy As Integer) As List(Of MdSend.ceremonySndRecTemplate)
        Dim list As New List(Of MdSend.ceremonySndRecTemplate)
        Dim file As String = ceremonyFolder & "\CeS" & yyyy & ".dat"
        If Not IO.File.Exists(file) Then Return list
        Using fs As New FileStream(file, FileMode.Open, FileAccess.Read)
            While fs.Position < fs.Length
                Assert.True(CeSReadFunction(fs))
                If CeSFileRec.CeSFlag = "0" Then list.Add(CeSFileRec)
            End While
        End Using
        Return list
    End Function
End Module

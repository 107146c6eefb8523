' Lets the user create or rename a dated record, stored as an empty ".dat" file in ceremonyFolder,
' with either an exact date or a year only. The caller sets the write-only Link properties before
' showing the form, then reads updateLink and oYYYYLink after it closes. Load fills the controls
' from those values, and Shown turns on LoadSw so the change handlers react only to user edits. On
' save, the date, year and name are checked, a file name is built, and a new file is created or
' the old file and its matching folder are renamed.
Imports System.IO
Imports System.ComponentModel

Public Class frmGetDialog
    ''' <summary>
    ''' Stays False through Load so the change handlers ignore events raised while the controls are
    ''' filled; set True in Shown.
    ''' </summary>
    Dim LoadSw As Boolean = False
    ''' <summary>
    ''' 1 selects date mode and 2 selects year mode; any other value leaves both radio buttons
    ''' unchecked.
    ''' </summary>
    Dim lRadio As Integer
    Dim lDate As Date
    Dim lYYYY As String
    Dim lName As String
    Dim lNodeName As String
    ''' <summary>
    ''' Becomes True only after a successful save, which stops the Closing handler from asking about
    ''' unsaved edits.
    ''' </summary>
    Dim updateFlag As Boolean = False
    ''' <summary>
    ''' Year of the saved record, e.g. "2023" from the date 2023/05/14, or the combo text in year
    ''' mode.
    ''' </summary>
    Dim oYYYY As String

    WriteOnly Property RadioLink As Integer
        Set(value As Integer)
            lRadio = value
        End Set
    End Property

    WriteOnly Property DateLink As Date
        Set(value As Date)
            lDate = value
        End Set
    End Property

    WriteOnly Property YYYYLink As String
        Set(value As String)
            lYYYY = value
        End Set
    End Property

    WriteOnly Property NameLink As String
        Set(value As String)
            lName = value
        End Set
    End Property

    WriteOnly Property NodeNameLink As String
        Set(value As String)
            lNodeName = value
        End Set
    End Property

    ReadOnly Property updateLink As Boolean
        Get
            Return updateFlag
        End Get
    End Property

    ReadOnly Property oYYYYLink As String
        Get
            Return oYYYY
        End Get
    End Property

    Private Sub frmGetDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        AcceptButton = updateBtn

        TextBox1.MaxLength = 40

        ' The combo sits exactly over the picker, and DataChangeSub shows only one of them at a
        ' time.
        ComboBox1.Top = DateTimePicker1.Top
        ComboBox1.Left = DateTimePicker1.Left
        ComboBox1.Items.Clear()
        ' Lists years newest first, from the current year down to 1900.
        For i As Integer = Today.Year To 1900 Step -1
            ComboBox1.Items.Add(CStr(i))
        Next

        DateTimePicker1.Value = lDate
        ComboBox1.Text = lYYYY
        TextBox1.Text = lName

        Select Case lRadio
            Case 1
                RadioButton1.Checked = True
                DataChangeSub(1)
                Label22.Text = WarekiEditFunction("年", lDate)
            Case 2
                RadioButton2.Checked = True
                DataChangeSub(2)
                ' Turns the year into 1 January, e.g. "1998" becomes 1998/01/01; CDate throws if
                ' lYYYY is not a year.
                Label22.Text = WarekiEditFunction("年", CDate(lYYYY & "/01/01"))
        End Select

        ' Must follow the text assignments, because TextBox1_TextChanged is not gated by LoadSw
        ' and enables the button during Load.
        updateBtn.Enabled = False

        ToolTipTextSub()

    End Sub

    Private Sub frmGetDialog_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        Dim gGradation As New TALNOREL_ClassLibrary.Gradation
        gGradation.ControlGradation(Me, e.Graphics, BaseMiddleColor, SystemColors.Control, SystemColors.Control, 3)
    End Sub

    Private Sub frmGetDialog_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TextBox1.SelectAll()
        TextBox1.Focus()
        LoadSw = True
    End Sub

    ''' <summary>
    ''' Asks only when there are unsaved edits; answering No cancels the close.
    ''' </summary>
    Private Sub frmGetDialog_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If updateFlag = False Then
            If updateBtn.Enabled = True Then
                If MsgBox("更新されています。保存せずに終了してもいいですか？", vbYesNo + vbQuestion, "徒然Ceremony.NX") = vbNo Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' CheckedChanged fires on both check and uncheck, so each handler recomputes Label22 and
        ' marks the form as changed.
        If LoadSw = True Then
            If RadioButton1.Checked = True Then
                DataChangeSub(1)
            End If
            Label22.Text = WarekiEditFunction("年", DateTimePicker1.Value)
            updateBtn.Enabled = True
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If LoadSw = True Then
            If RadioButton2.Checked = True Then
                DataChangeSub(2)
            End If
            Label22.Text = WarekiEditFunction("年", CDate(ComboBox1.Text & "/01/01"))
            updateBtn.Enabled = True
        End If
    End Sub

    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        If LoadSw = True Then
            Label22.Text = WarekiEditFunction("年", DateTimePicker1.Value)
            updateBtn.Enabled = True
            TextBox1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs for both typed text and list picks; typed text that is not a year makes CDate throw.
    ''' </summary>
    Private Sub ComboBox1_TextChanged(sender As Object, e As EventArgs) Handles ComboBox1.TextChanged, ComboBox1.SelectedIndexChanged
        If LoadSw = True Then
            Label22.Text = WarekiEditFunction("年", CDate(ComboBox1.Text & "/01/01"))
            updateBtn.Enabled = True
            TextBox1.Focus()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        updateBtn.Enabled = True
    End Sub

    Private Sub updateBtn_Click(sender As Object, e As EventArgs) Handles updateBtn.Click
        Dim newFile As StreamWriter
        Dim DialogName As String
        Dim DateStr As String

        If TextBox1.Text = "" Then
            MsgBox("冠婚葬祭の名称を入力して下さい", vbCritical + vbMsgBoxSetForeground, "徒然Ceremony.NX")
            TextBox1.Focus()
            Exit Sub
        End If

        ' Built from the system's invalid file-name characters plus path separators, because the
        ' name becomes part of a file name.
        Dim errChr() As Char = Path.GetInvalidFileNameChars.Union("\/:*?""<>|").ToArray
        If TextBox1.Text.IndexOfAny(errChr) <> -1 Then
            MsgBox("名称に不適当な文字（/*;:,\<>?|""など）が含まれています", vbCritical + vbMsgBoxSetForeground, "徒然Ceremony.NX")
            TextBox1.Focus()
            Exit Sub

        End If
        ' Both modes give eight digits: date mode gives e.g. "20230514", and year mode gives e.g.
        ' "19980000".
        DateStr = CStr(IIf(RadioButton1.Checked, DateTimePicker1.Value.ToString("yyyyMMdd"), ComboBox1.Text & "0000"))
        ' e.g. ceremonyFolder\CeR20230514Name.dat; the existence check below stops a second record
        ' with the same date and name.
        DialogName = ceremonyFolder & "\CeR" & DateStr & TextBox1.Text & ".dat"
        If File.Exists(DialogName) Then
            MsgBox("指定した日付・冠婚葬祭名は登録済みです", vbCritical + vbMsgBoxSetForeground, "徒然Ceremony.NX")
            TextBox1.Focus()
            Exit Sub
        End If

        ' An empty lName means a new record, which creates an empty file. Otherwise the old
        ' lNodeName file, and any folder with the same base name, are renamed to the new base
        ' name.
        If lName = "" Then
            newFile = New StreamWriter(DialogName, False)
            newFile.Close()
        Else
            FileSystem.Rename(ceremonyFolder & "\" & lNodeName & ".dat", DialogName)
            Dim photoFolderOrg As String = ceremonyFolder & "\" & lNodeName
            Dim photoFolderNew As String = ceremonyFolder & "\CeR" & DateStr & TextBox1.Text
            If IO.Directory.Exists(photoFolderOrg) Then
                FileSystem.Rename(photoFolderOrg, photoFolderNew)
            End If
        End If

        oYYYY = CStr(IIf(RadioButton1.Checked, DateTimePicker1.Value.Year, ComboBox1.Text))
        updateFlag = True
        Me.Close()
    End Sub

    Private Sub closeBtn_Click(sender As Object, e As EventArgs) Handles closeBtn.Click
        ' Closing this way still triggers the unsaved-edit prompt if the update button is enabled.
        updateFlag = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Kubun 1 shows the date picker and Kubun 2 shows the year combo; other values change nothing.
    ''' </summary>
    Private Sub DataChangeSub(Kubun As Integer)
        Select Case Kubun
            Case 1
                Label1.Text = "日付"
                DateTimePicker1.Visible = True
                ComboBox1.Visible = False
            Case 2
                Label1.Text = "年度"
                DateTimePicker1.Visible = False
                ComboBox1.Visible = True
        End Select
    End Sub

    Private Sub ToolTipTextSub()
        ToolTip1.SetToolTip(DateTimePicker1, "冠婚葬祭を行った日付を入力して下さい。")
        ToolTip1.SetToolTip(TextBox1, "冠婚葬祭の名称を入力して下さい。")
    End Sub

End Class

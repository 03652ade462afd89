' Shared helpers of the tests: the program's own forms (its My.Forms default instances), fresh
' for each test, and answers to the modal dialogs that its jobs open.
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module TestSupport

    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Answered As New List(Of Form)

    ''' <summary>The program's default instances, as its menus reach them.</summary>
    Public Function Forms() As My.MyProject.MyForms
        Return My.MyProject.Forms
    End Function

    ''' <summary>Disposes every default form, so that the next use creates it anew, and drops
    ''' unused answers. Returns Form1, shown.</summary>
    Public Function Fresh() As Form1
        Answers.Clear()
        For Each p As PropertyInfo In GetType(My.MyProject.MyForms).GetProperties()
            If p.CanWrite Then p.SetValue(Forms(), Nothing)
        Next
        Forms.Form1.Show()
        Application.DoEvents()
        Return Forms.Form1
    End Function

    ''' <summary>A file with a header line, then one "date TAB value" line per value, a day
    ''' (or <paramref name="stepDays"/>) apart from 1 January 2000.</summary>
    Public Function SeriesFile(ByVal values As IEnumerable(Of Double), Optional ByVal stepDays As Integer = 1) As String
        Dim path As String = TempFile(".txt")
        Dim lines As New List(Of String) From {"Date" & vbTab & "Value"}
        Dim d As Date = #1/1/2000#
        For Each v As Double In values
            lines.Add(d.ToShortDateString() & vbTab & v.ToString())
            d = d.AddDays(stepDays)
        Next
        IO.File.WriteAllLines(path, lines)
        Return path
    End Function

    ''' <summary>A new file name in a folder of this test run's own, so that the file dialogs,
    ''' which list the folder last used, have little to list.</summary>
    Public Function TempFile(ByVal ext As String) As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "rc40-tests-" & Diagnostics.Process.GetCurrentProcess().Id)
        IO.Directory.CreateDirectory(folder)
        Return IO.Path.Combine(folder, Guid.NewGuid().ToString("N") & ext)
    End Function

    ''' <summary>Answers the next modal form that the program opens (a message box, an input
    ''' box, a file dialog or one of its own dialogs) with <paramref name="act"/>, from the UI
    ''' thread while that form waits. Answers are used in the order they are given.</summary>
    Public Sub Answer(ByVal act As Action(Of Form))
        ' A dialog shown again (a file dialog is) can be answered again.
        Answered.RemoveAll(Function(x) Not x.Visible)
        Answers.Enqueue(act)
        ' A timer of the test's own thread ticks inside the dialog's modal loop until it answers.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub() If Answers.Count = 0 OrElse AnswerOne() Then t.Dispose()
        t.Start()
    End Sub

    ''' <summary>Clicks the button with this text in the next message box.</summary>
    Public Sub Press(ByVal text As String)
        Answer(Sub(f) Click(f, text))
    End Sub

    ''' <summary>Types into the next input box and confirms it.</summary>
    Public Sub Type(ByVal text As String)
        Answer(Sub(f)
                   For Each c As Control In f.Controls
                       If TypeOf c Is TextBox Then c.Text = text
                   Next
                   f.DialogResult = DialogResult.OK
               End Sub)
    End Sub

    ''' <summary>Picks this path in the next open or save file dialog.</summary>
    Public Sub PickFile(ByVal path As String)
        Answer(Sub(f)
                   For Each c As Control In f.Controls
                       If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList Then c.Text = path
                   Next
                   Click(f, "Open", "Save")
               End Sub)
    End Sub

    ''' <summary>Raises a control's protected event method, as the user's mouse would.</summary>
    Public Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        c.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    ''' <summary>The text of a message box, which Mono keeps in a private field.</summary>
    Public Function MessageText(ByVal box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
    End Function

    ''' <summary>Clicks the first button of the next message box and adds its text to
    ''' <paramref name="said"/>.</summary>
    Public Sub Note(ByVal said As List(Of String))
        Answer(Sub(m)
                   said.Add(MessageText(m))
                   m.Controls.OfType(Of Button).First().PerformClick()
               End Sub)
    End Sub

    ''' <summary>How many answers have not been used yet.</summary>
    Public Function Pending() As Integer
        Return Answers.Count
    End Function

    Private Sub Click(ByVal f As Form, ByVal ParamArray texts() As String)
        For Each c As Control In f.Controls
            If TypeOf c Is Button AndAlso texts.Contains(c.Text.Replace("&", "")) Then
                CType(c, Button).PerformClick()
                Exit Sub
            End If
        Next
        Throw New InvalidOperationException("no button " & String.Join("/", texts) & " in " & f.Text)
    End Sub

    Private Function AnswerOne() As Boolean
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Not Answered.Contains(f) Then
                Answered.Add(f)
                Answers.Dequeue()(f)
                Return True
            End If
        Next
        Return False
    End Function

End Module

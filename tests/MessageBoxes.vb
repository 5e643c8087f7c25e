Imports System.IO
Imports System.Reflection

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: answers the message boxes that an action opens (Mono shows each as a modal
''' form), and runs an action in a folder of its own with a given scores.txt.
''' </summary>
Friend Module MessageBoxes
    ''' <summary>
    ''' Clicks the button named reply where a box has one, else its first button, and returns the
    ''' texts of the boxes in the order they opened.
    ''' </summary>
    Function Answer(ByVal action As Action, Optional ByVal reply As String = "OK") As List(Of String)
        Dim texts As New List(Of String)
        Dim answered As New List(Of Form)
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick,
            Sub()
                For Each box In Application.OpenForms.OfType(Of Form)().ToArray()
                    If Not box.Modal OrElse Not box.Visible OrElse answered.Contains(box) Then Continue For
                    Dim buttons = box.Controls.OfType(Of Button)()
                    Dim button = If(buttons.FirstOrDefault(Function(b) b.Text = reply), buttons.First())
                    answered.Add(box)
                    texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                    button.PerformClick()
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    Sub InScoresFolder(ByVal scores As String, ByVal action As Action)
        Dim before = Directory.GetCurrentDirectory()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        File.WriteAllText(Path.Combine(folder, "scores.txt"), scores)
        Directory.SetCurrentDirectory(folder)
        Try
            action()
        Finally
            Directory.SetCurrentDirectory(before)
            Directory.Delete(folder, True)
        End Try
    End Sub
End Module

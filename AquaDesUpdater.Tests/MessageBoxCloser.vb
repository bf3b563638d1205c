Imports System.Reflection

''' <summary>
''' Closes each message box that the updater shows, from a timer on the thread whose modal loop
''' shows it, and keeps its text (Mono's message box holds it in the field msgbox_text).
''' </summary>
Friend Class MessageBoxCloser
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private WithEvents closer As New Timer With {.Interval = 50}

    Public Sub New()
        closer.Start()
    End Sub

    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs) Handles closer.Tick
        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            box.Close()
        Next
    End Sub

    ''' <summary>Runs the message loop until the condition holds, for 20 seconds at most.</summary>
    Public Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(20)
        While Not condition() AndAlso DateTime.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
    End Sub
End Class

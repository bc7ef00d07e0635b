<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Closes each message box that the program shows while a test runs and keeps its caption and
''' text. MessageBox.Show runs a message loop of its own, in which this timer ticks; the text is
''' read from Mono's message box form.
''' </summary>
Friend Class MessageBoxCatcher
    Implements IDisposable

    Friend ReadOnly Shown As New List(Of String)
    Private WithEvents pollTimer As New Timer With {.Interval = 20}

    Friend Sub New()
        pollTimer.Start()
    End Sub

    Private Sub pollTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles pollTimer.Tick
        For Each box As Form In Application.OpenForms.OfType(Of Form)().ToList()
            If box.GetType().Name = "MessageBoxForm" Then
                Dim textField As Reflection.FieldInfo = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Shown.Add(box.Text & " " & CStr(textField.GetValue(box)))
                box.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        pollTimer.Dispose()
    End Sub
End Class

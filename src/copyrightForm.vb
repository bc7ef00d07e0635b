Option Strict On
Option Explicit On 

Public Class copyrightForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Escape also raises this click, because this button is the form's CancelButton.
    ''' </summary>
    Private Sub closeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles closeButton.Click
        Close()
    End Sub
End Class

Option Explicit On
Option Strict On

''' <summary>
''' Enter and Esc both press closeButton.
''' </summary>
Public Class aboutForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Event handler for the close button 
    '
    'closeButton_Click exits the form.
    Private Sub closeButton_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles closeButton.Click

        ' Needed when shown modelessly; under ShowDialog the button's DialogResult already closes
        ' the form.
        Me.Close()      'Close form.

    End Sub

End Class

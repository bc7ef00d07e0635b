Option Strict On
Option Explicit On 

Partial Class copyrightForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents programNameLabel As System.Windows.Forms.Label
    Friend WithEvents copyrightLabel As System.Windows.Forms.Label
    Friend WithEvents closeButton As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.programNameLabel = New System.Windows.Forms.Label
        Me.copyrightLabel = New System.Windows.Forms.Label
        Me.closeButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'programNameLabel
        '
        Me.programNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.programNameLabel.Location = New System.Drawing.Point(16, 24)
        Me.programNameLabel.Name = "programNameLabel"
        Me.programNameLabel.Size = New System.Drawing.Size(392, 25)
        Me.programNameLabel.TabIndex = 0
        Me.programNameLabel.Text = "Date Calculator"
        Me.programNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'copyrightLabel
        '
        Me.copyrightLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copyrightLabel.Location = New System.Drawing.Point(16, 64)
        Me.copyrightLabel.Name = "copyrightLabel"
        Me.copyrightLabel.Size = New System.Drawing.Size(392, 48)
        Me.copyrightLabel.TabIndex = 1
        Me.copyrightLabel.Text = "Copyright © 2005 Alex Morgan. All rights reserved."
        Me.copyrightLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'closeButton
        '
        Me.closeButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.closeButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closeButton.Location = New System.Drawing.Point(304, 128)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(104, 40)
        Me.closeButton.TabIndex = 2
        Me.closeButton.Text = "&Close"
        '
        'copyrightForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.closeButton
        Me.ClientSize = New System.Drawing.Size(424, 184)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.copyrightLabel)
        Me.Controls.Add(Me.programNameLabel)
        Me.Name = "copyrightForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "   Copyright"
        Me.ResumeLayout(False)

    End Sub

End Class

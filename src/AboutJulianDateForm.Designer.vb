Option Strict On
Option Explicit On 

Partial Class AboutJulianDateForm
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

    Friend WithEvents formatLabel As System.Windows.Forms.Label
    Friend WithEvents shortEntryLabel As System.Windows.Forms.Label
    Friend WithEvents limitsLabel As System.Windows.Forms.Label
    Friend WithEvents closeButton As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.formatLabel = New System.Windows.Forms.Label
        Me.shortEntryLabel = New System.Windows.Forms.Label
        Me.limitsLabel = New System.Windows.Forms.Label
        Me.closeButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'formatLabel
        '
        Me.formatLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.formatLabel.Location = New System.Drawing.Point(16, 16)
        Me.formatLabel.Name = "formatLabel"
        Me.formatLabel.Size = New System.Drawing.Size(456, 72)
        Me.formatLabel.TabIndex = 0
        Me.formatLabel.Text = "A Julian Date is the year times 1000 plus the day of the year. July 4, 1776 is day 186 of 1776, so its Julian Date is 1776186."
        '
        'shortEntryLabel
        '
        Me.shortEntryLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.shortEntryLabel.Location = New System.Drawing.Point(16, 96)
        Me.shortEntryLabel.Name = "shortEntryLabel"
        Me.shortEntryLabel.Size = New System.Drawing.Size(456, 96)
        Me.shortEntryLabel.TabIndex = 1
        Me.shortEntryLabel.Text = "A number up to 366 is a day of the last year used. A year of one to three digits is filled in from the last year: 23100 is day 100 of 2023 when the last year is 2023."
        '
        'limitsLabel
        '
        Me.limitsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.limitsLabel.Location = New System.Drawing.Point(16, 200)
        Me.limitsLabel.Name = "limitsLabel"
        Me.limitsLabel.Size = New System.Drawing.Size(456, 48)
        Me.limitsLabel.TabIndex = 2
        Me.limitsLabel.Text = "The lower limit is 1776186 and the upper limit is 9976186."
        '
        'closeButton
        '
        Me.closeButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.closeButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closeButton.Location = New System.Drawing.Point(368, 264)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(104, 40)
        Me.closeButton.TabIndex = 3
        Me.closeButton.Text = "&Close"
        '
        'AboutJulianDateForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.closeButton
        Me.ClientSize = New System.Drawing.Size(488, 320)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.limitsLabel)
        Me.Controls.Add(Me.shortEntryLabel)
        Me.Controls.Add(Me.formatLabel)
        Me.Name = "AboutJulianDateForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "   About the Julian Date Format"
        Me.ResumeLayout(False)

    End Sub

End Class

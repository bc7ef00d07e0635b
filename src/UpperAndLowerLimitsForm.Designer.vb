Option Strict On
Option Explicit On 

Partial Class UpperAndLowerLimitsForm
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

    Friend WithEvents upperLimitTitleLabel As System.Windows.Forms.Label
    Friend WithEvents lowerLimitTitleLabel As System.Windows.Forms.Label
    Friend WithEvents dateLabel As System.Windows.Forms.Label
    Friend WithEvents lowerLimitLabel As System.Windows.Forms.Label
    Friend WithEvents upperLimitJulianDateLabel As System.Windows.Forms.Label
    Friend WithEvents lowerLimitJulianDateLabel As System.Windows.Forms.Label
    Friend WithEvents closeButton As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(UpperAndLowerLimitsForm))
        Me.upperLimitTitleLabel = New System.Windows.Forms.Label
        Me.lowerLimitTitleLabel = New System.Windows.Forms.Label
        Me.dateLabel = New System.Windows.Forms.Label
        Me.lowerLimitLabel = New System.Windows.Forms.Label
        Me.upperLimitJulianDateLabel = New System.Windows.Forms.Label
        Me.lowerLimitJulianDateLabel = New System.Windows.Forms.Label
        Me.closeButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'upperLimitTitleLabel
        '
        Me.upperLimitTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.upperLimitTitleLabel.Location = New System.Drawing.Point(16, 112)
        Me.upperLimitTitleLabel.Name = "upperLimitTitleLabel"
        Me.upperLimitTitleLabel.Size = New System.Drawing.Size(112, 25)
        Me.upperLimitTitleLabel.TabIndex = 5
        Me.upperLimitTitleLabel.Text = "Upper Limit:"
        Me.upperLimitTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lowerLimitTitleLabel
        '
        Me.lowerLimitTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lowerLimitTitleLabel.Location = New System.Drawing.Point(16, 56)
        Me.lowerLimitTitleLabel.Name = "lowerLimitTitleLabel"
        Me.lowerLimitTitleLabel.Size = New System.Drawing.Size(112, 25)
        Me.lowerLimitTitleLabel.TabIndex = 6
        Me.lowerLimitTitleLabel.Text = "Lower Limit:"
        Me.lowerLimitTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dateLabel
        '
        Me.dateLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateLabel.Location = New System.Drawing.Point(144, 112)
        Me.dateLabel.Name = "dateLabel"
        Me.dateLabel.Size = New System.Drawing.Size(208, 25)
        Me.dateLabel.TabIndex = 11
        Me.dateLabel.Text = "Sunday,  July 4, 9976"
        Me.dateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lowerLimitLabel
        '
        Me.lowerLimitLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lowerLimitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lowerLimitLabel.Location = New System.Drawing.Point(144, 56)
        Me.lowerLimitLabel.Name = "lowerLimitLabel"
        Me.lowerLimitLabel.Size = New System.Drawing.Size(208, 25)
        Me.lowerLimitLabel.TabIndex = 12
        Me.lowerLimitLabel.Text = "Thursday,  July 4, 1776"
        Me.lowerLimitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'upperLimitJulianDateLabel
        '
        Me.upperLimitJulianDateLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.upperLimitJulianDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.upperLimitJulianDateLabel.Location = New System.Drawing.Point(368, 112)
        Me.upperLimitJulianDateLabel.Name = "upperLimitJulianDateLabel"
        Me.upperLimitJulianDateLabel.Size = New System.Drawing.Size(88, 25)
        Me.upperLimitJulianDateLabel.TabIndex = 13
        Me.upperLimitJulianDateLabel.Text = "(9976186)"
        Me.upperLimitJulianDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lowerLimitJulianDateLabel
        '
        Me.lowerLimitJulianDateLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lowerLimitJulianDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lowerLimitJulianDateLabel.Location = New System.Drawing.Point(368, 56)
        Me.lowerLimitJulianDateLabel.Name = "lowerLimitJulianDateLabel"
        Me.lowerLimitJulianDateLabel.Size = New System.Drawing.Size(88, 25)
        Me.lowerLimitJulianDateLabel.TabIndex = 14
        Me.lowerLimitJulianDateLabel.Text = "(1776186)"
        Me.lowerLimitJulianDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'closeButton
        '
        Me.closeButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.closeButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closeButton.Location = New System.Drawing.Point(352, 168)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(104, 40)
        Me.closeButton.TabIndex = 15
        Me.closeButton.Text = "&Close"
        '
        'UpperAndLowerLimitsForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.closeButton
        Me.ClientSize = New System.Drawing.Size(488, 238)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.lowerLimitJulianDateLabel)
        Me.Controls.Add(Me.upperLimitJulianDateLabel)
        Me.Controls.Add(Me.lowerLimitLabel)
        Me.Controls.Add(Me.dateLabel)
        Me.Controls.Add(Me.lowerLimitTitleLabel)
        Me.Controls.Add(Me.upperLimitTitleLabel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "UpperAndLowerLimitsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "   Upper And Lower Limits"
        Me.ResumeLayout(False)

    End Sub

End Class

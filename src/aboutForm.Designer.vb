Partial Class aboutForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents closeButton As System.Windows.Forms.Button
    Friend WithEvents programNameTitleLabel As System.Windows.Forms.Label
    Friend WithEvents programNameLabel As System.Windows.Forms.Label
    Friend WithEvents versionTitleLabel As System.Windows.Forms.Label
    Friend WithEvents versionLabel As System.Windows.Forms.Label
    Friend WithEvents dateTitleLabel As System.Windows.Forms.Label
    Friend WithEvents lastModifiedTitleLabel As System.Windows.Forms.Label
    Friend WithEvents dateLabel As System.Windows.Forms.Label
    Friend WithEvents lastModifiedLabel As System.Windows.Forms.Label
    Friend WithEvents authorTitleLabel As System.Windows.Forms.Label
    Friend WithEvents authorLabel As System.Windows.Forms.Label
    Friend WithEvents emailTitleLabel As System.Windows.Forms.Label
    Friend WithEvents emailLabel As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aboutForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.closeButton = New System.Windows.Forms.Button
        Me.programNameTitleLabel = New System.Windows.Forms.Label
        Me.programNameLabel = New System.Windows.Forms.Label
        Me.versionTitleLabel = New System.Windows.Forms.Label
        Me.versionLabel = New System.Windows.Forms.Label
        Me.dateTitleLabel = New System.Windows.Forms.Label
        Me.lastModifiedTitleLabel = New System.Windows.Forms.Label
        Me.dateLabel = New System.Windows.Forms.Label
        Me.lastModifiedLabel = New System.Windows.Forms.Label
        Me.authorTitleLabel = New System.Windows.Forms.Label
        Me.authorLabel = New System.Windows.Forms.Label
        Me.emailTitleLabel = New System.Windows.Forms.Label
        Me.emailLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'closeButton
        '
        Me.closeButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.closeButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closeButton.Location = New System.Drawing.Point(328, 280)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(104, 40)
        Me.closeButton.TabIndex = 0
        Me.closeButton.Text = "&Close"
        '
        'programNameTitleLabel
        '
        Me.programNameTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.programNameTitleLabel.Location = New System.Drawing.Point(24, 32)
        Me.programNameTitleLabel.Name = "programNameTitleLabel"
        Me.programNameTitleLabel.Size = New System.Drawing.Size(128, 25)
        Me.programNameTitleLabel.TabIndex = 4
        Me.programNameTitleLabel.Text = "Program Name:"
        Me.programNameTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'programNameLabel
        '
        Me.programNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.programNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.programNameLabel.Location = New System.Drawing.Point(184, 32)
        Me.programNameLabel.Name = "programNameLabel"
        Me.programNameLabel.Size = New System.Drawing.Size(248, 25)
        Me.programNameLabel.TabIndex = 5
        Me.programNameLabel.Text = "Date Calculator"
        Me.programNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'versionTitleLabel
        '
        Me.versionTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.versionTitleLabel.Location = New System.Drawing.Point(24, 72)
        Me.versionTitleLabel.Name = "versionTitleLabel"
        Me.versionTitleLabel.Size = New System.Drawing.Size(128, 25)
        Me.versionTitleLabel.TabIndex = 6
        Me.versionTitleLabel.Text = "Version:"
        Me.versionTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'versionLabel
        '
        Me.versionLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.versionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.versionLabel.Location = New System.Drawing.Point(184, 72)
        Me.versionLabel.Name = "versionLabel"
        Me.versionLabel.Size = New System.Drawing.Size(248, 25)
        Me.versionLabel.TabIndex = 7
        Me.versionLabel.Text = "1.00"
        Me.versionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dateTitleLabel
        '
        Me.dateTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateTitleLabel.Location = New System.Drawing.Point(24, 112)
        Me.dateTitleLabel.Name = "dateTitleLabel"
        Me.dateTitleLabel.Size = New System.Drawing.Size(128, 25)
        Me.dateTitleLabel.TabIndex = 8
        Me.dateTitleLabel.Text = "Date:"
        Me.dateTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lastModifiedTitleLabel
        '
        Me.lastModifiedTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastModifiedTitleLabel.Location = New System.Drawing.Point(24, 152)
        Me.lastModifiedTitleLabel.Name = "lastModifiedTitleLabel"
        Me.lastModifiedTitleLabel.Size = New System.Drawing.Size(128, 25)
        Me.lastModifiedTitleLabel.TabIndex = 9
        Me.lastModifiedTitleLabel.Text = "Last Modified:"
        Me.lastModifiedTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dateLabel
        '
        Me.dateLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateLabel.Location = New System.Drawing.Point(184, 112)
        Me.dateLabel.Name = "dateLabel"
        Me.dateLabel.Size = New System.Drawing.Size(248, 25)
        Me.dateLabel.TabIndex = 10
        Me.dateLabel.Text = "Saturday, December 17, 2005"
        Me.dateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lastModifiedLabel
        '
        Me.lastModifiedLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lastModifiedLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastModifiedLabel.Location = New System.Drawing.Point(184, 152)
        Me.lastModifiedLabel.Name = "lastModifiedLabel"
        Me.lastModifiedLabel.Size = New System.Drawing.Size(248, 25)
        Me.lastModifiedLabel.TabIndex = 11
        Me.lastModifiedLabel.Text = "Tuesday, December 27, 2005"
        Me.lastModifiedLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'authorTitleLabel
        '
        Me.authorTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.authorTitleLabel.Location = New System.Drawing.Point(24, 192)
        Me.authorTitleLabel.Name = "authorTitleLabel"
        Me.authorTitleLabel.Size = New System.Drawing.Size(128, 25)
        Me.authorTitleLabel.TabIndex = 12
        Me.authorTitleLabel.Text = "Author:"
        Me.authorTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'authorLabel
        '
        Me.authorLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.authorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.authorLabel.Location = New System.Drawing.Point(184, 192)
        Me.authorLabel.Name = "authorLabel"
        Me.authorLabel.Size = New System.Drawing.Size(248, 25)
        Me.authorLabel.TabIndex = 13
        Me.authorLabel.Text = "Alex Morgan"
        Me.authorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'emailTitleLabel
        '
        Me.emailTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailTitleLabel.Location = New System.Drawing.Point(24, 232)
        Me.emailTitleLabel.Name = "emailTitleLabel"
        Me.emailTitleLabel.Size = New System.Drawing.Size(128, 25)
        Me.emailTitleLabel.TabIndex = 14
        Me.emailTitleLabel.Text = "Email:"
        Me.emailTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'emailLabel
        '
        Me.emailLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.emailLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailLabel.Location = New System.Drawing.Point(184, 232)
        Me.emailLabel.Name = "emailLabel"
        Me.emailLabel.Size = New System.Drawing.Size(248, 25)
        Me.emailLabel.TabIndex = 15
        Me.emailLabel.Text = "amorgan@mail.example"
        Me.emailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'aboutForm
        '
        Me.AcceptButton = Me.closeButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.closeButton
        Me.ClientSize = New System.Drawing.Size(464, 350)
        Me.Controls.Add(Me.emailLabel)
        Me.Controls.Add(Me.emailTitleLabel)
        Me.Controls.Add(Me.authorLabel)
        Me.Controls.Add(Me.authorTitleLabel)
        Me.Controls.Add(Me.lastModifiedLabel)
        Me.Controls.Add(Me.dateLabel)
        Me.Controls.Add(Me.lastModifiedTitleLabel)
        Me.Controls.Add(Me.dateTitleLabel)
        Me.Controls.Add(Me.versionLabel)
        Me.Controls.Add(Me.versionTitleLabel)
        Me.Controls.Add(Me.programNameLabel)
        Me.Controls.Add(Me.programNameTitleLabel)
        Me.Controls.Add(Me.closeButton)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "aboutForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "   About the Date Calculator Program"
        Me.ResumeLayout(False)

    End Sub

End Class

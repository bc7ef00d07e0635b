Partial Class mainForm
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents startDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents MainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents stopDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents startDateTitleLabel As System.Windows.Forms.Label
    Friend WithEvents stopDateTitleLabel As System.Windows.Forms.Label
    Friend WithEvents exitTimer As System.Windows.Forms.Timer
    Friend WithEvents differenceLabel As System.Windows.Forms.Label
    Friend WithEvents resetSeparatorContextMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents julianDateTitleLabel As System.Windows.Forms.Label
    Friend WithEvents exitSeparatorContextMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents fileResetStopDateMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents fileResetSeparatorMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents fileResetStartDateMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents fileCalculateDateMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents helpAboutMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents calculateJulianDateButton As System.Windows.Forms.Button
    Friend WithEvents helpMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents startJulianDateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents fileExitMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents authorLabel As System.Windows.Forms.Label
    Friend WithEvents fileSeparatorMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents helpCopyrightMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents fileMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents stopJulianDateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents helpCopyrightContextMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents helpAboutTheJulianDateFormatMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents DateCalculatorContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents helpAboutContextMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents thankYouLabel As System.Windows.Forms.Label
    Friend WithEvents resetStartDateContextMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents resetStopDateContextMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents exitContextMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents helpAboutJulianDateContextMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents helpUpperAndLowerLimitsMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents helpUpperAndLowerLimitsContextMenuItem As System.Windows.Forms.MenuItem

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(mainForm))
        Me.startDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.stopDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.startDateTitleLabel = New System.Windows.Forms.Label
        Me.stopDateTitleLabel = New System.Windows.Forms.Label
        Me.differenceLabel = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.calculateJulianDateButton = New System.Windows.Forms.Button
        Me.julianDateTitleLabel = New System.Windows.Forms.Label
        Me.startJulianDateTextBox = New System.Windows.Forms.TextBox
        Me.stopJulianDateTextBox = New System.Windows.Forms.TextBox
        Me.MainMenu = New System.Windows.Forms.MainMenu
        Me.fileMenuItem = New System.Windows.Forms.MenuItem
        Me.fileCalculateDateMenuItem = New System.Windows.Forms.MenuItem
        Me.fileResetSeparatorMenuItem = New System.Windows.Forms.MenuItem
        Me.fileResetStartDateMenuItem = New System.Windows.Forms.MenuItem
        Me.fileResetStopDateMenuItem = New System.Windows.Forms.MenuItem
        Me.fileSeparatorMenuItem = New System.Windows.Forms.MenuItem
        Me.fileExitMenuItem = New System.Windows.Forms.MenuItem
        Me.helpMenuItem = New System.Windows.Forms.MenuItem
        Me.helpAboutMenuItem = New System.Windows.Forms.MenuItem
        Me.helpAboutTheJulianDateFormatMenuItem = New System.Windows.Forms.MenuItem
        Me.helpCopyrightMenuItem = New System.Windows.Forms.MenuItem
        Me.helpUpperAndLowerLimitsMenuItem = New System.Windows.Forms.MenuItem
        Me.DateCalculatorContextMenu = New System.Windows.Forms.ContextMenu
        Me.helpAboutContextMenuItem = New System.Windows.Forms.MenuItem
        Me.helpAboutJulianDateContextMenuItem = New System.Windows.Forms.MenuItem
        Me.helpCopyrightContextMenuItem = New System.Windows.Forms.MenuItem
        Me.resetSeparatorContextMenuItem = New System.Windows.Forms.MenuItem
        Me.resetStartDateContextMenuItem = New System.Windows.Forms.MenuItem
        Me.resetStopDateContextMenuItem = New System.Windows.Forms.MenuItem
        Me.exitSeparatorContextMenuItem = New System.Windows.Forms.MenuItem
        Me.exitContextMenuItem = New System.Windows.Forms.MenuItem
        Me.exitTimer = New System.Windows.Forms.Timer(Me.components)
        Me.thankYouLabel = New System.Windows.Forms.Label
        Me.authorLabel = New System.Windows.Forms.Label
        Me.helpUpperAndLowerLimitsContextMenuItem = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'startDateTimePicker
        '
        Me.startDateTimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.startDateTimePicker.Location = New System.Drawing.Point(192, 88)
        Me.startDateTimePicker.Name = "startDateTimePicker"
        Me.startDateTimePicker.Size = New System.Drawing.Size(272, 26)
        Me.startDateTimePicker.TabIndex = 1
        '
        'stopDateTimePicker
        '
        Me.stopDateTimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stopDateTimePicker.Location = New System.Drawing.Point(192, 128)
        Me.stopDateTimePicker.Name = "stopDateTimePicker"
        Me.stopDateTimePicker.Size = New System.Drawing.Size(272, 26)
        Me.stopDateTimePicker.TabIndex = 1
        '
        'startDateTitleLabel
        '
        Me.startDateTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.startDateTitleLabel.Location = New System.Drawing.Point(24, 80)
        Me.startDateTitleLabel.Name = "startDateTitleLabel"
        Me.startDateTitleLabel.Size = New System.Drawing.Size(160, 40)
        Me.startDateTitleLabel.TabIndex = 2
        Me.startDateTitleLabel.Text = "Enter the Start Date:"
        Me.startDateTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stopDateTitleLabel
        '
        Me.stopDateTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stopDateTitleLabel.Location = New System.Drawing.Point(24, 120)
        Me.stopDateTitleLabel.Name = "stopDateTitleLabel"
        Me.stopDateTitleLabel.Size = New System.Drawing.Size(160, 40)
        Me.stopDateTitleLabel.TabIndex = 0
        Me.stopDateTitleLabel.Text = "Enter the Stop Date:"
        Me.stopDateTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'differenceLabel
        '
        Me.differenceLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.differenceLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.differenceLabel.Location = New System.Drawing.Point(0, 0)
        Me.differenceLabel.Name = "differenceLabel"
        Me.differenceLabel.Size = New System.Drawing.Size(584, 32)
        Me.differenceLabel.TabIndex = 6
        Me.differenceLabel.Text = "The Difference is ?? Days"
        Me.differenceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.differenceLabel.Visible = False
        '
        'calculateJulianDateButton
        '
        Me.calculateJulianDateButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calculateJulianDateButton.Location = New System.Drawing.Point(472, 32)
        Me.calculateJulianDateButton.Name = "calculateJulianDateButton"
        Me.calculateJulianDateButton.Size = New System.Drawing.Size(88, 40)
        Me.calculateJulianDateButton.TabIndex = 3
        Me.calculateJulianDateButton.Text = "Calculate Date"
        Me.ToolTip1.SetToolTip(Me.calculateJulianDateButton, "So Long, and Thanks for All the Fish")
        Me.calculateJulianDateButton.Visible = False
        '
        'julianDateTitleLabel
        '
        Me.julianDateTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.julianDateTitleLabel.Location = New System.Drawing.Point(472, 40)
        Me.julianDateTitleLabel.Name = "julianDateTitleLabel"
        Me.julianDateTitleLabel.Size = New System.Drawing.Size(88, 32)
        Me.julianDateTitleLabel.TabIndex = 0
        Me.julianDateTitleLabel.Text = "Julian Date"
        Me.julianDateTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'startJulianDateTextBox
        '
        Me.startJulianDateTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.startJulianDateTextBox.Location = New System.Drawing.Point(480, 88)
        Me.startJulianDateTextBox.Name = "startJulianDateTextBox"
        Me.startJulianDateTextBox.Size = New System.Drawing.Size(72, 26)
        Me.startJulianDateTextBox.TabIndex = 2
        Me.startJulianDateTextBox.Text = "2000"
        Me.startJulianDateTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'stopJulianDateTextBox
        '
        Me.stopJulianDateTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stopJulianDateTextBox.Location = New System.Drawing.Point(480, 128)
        Me.stopJulianDateTextBox.Name = "stopJulianDateTextBox"
        Me.stopJulianDateTextBox.Size = New System.Drawing.Size(72, 26)
        Me.stopJulianDateTextBox.TabIndex = 2
        Me.stopJulianDateTextBox.Text = "2000"
        Me.stopJulianDateTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MainMenu
        '
        Me.MainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.fileMenuItem, Me.helpMenuItem})
        '
        'fileMenuItem
        '
        Me.fileMenuItem.Index = 0
        Me.fileMenuItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.fileCalculateDateMenuItem, Me.fileResetSeparatorMenuItem, Me.fileResetStartDateMenuItem, Me.fileResetStopDateMenuItem, Me.fileSeparatorMenuItem, Me.fileExitMenuItem})
        Me.fileMenuItem.Text = "&File"
        '
        'fileCalculateDateMenuItem
        '
        Me.fileCalculateDateMenuItem.Index = 0
        Me.fileCalculateDateMenuItem.Text = "&Calculate Date (from the Julian Date)"
        '
        'fileResetSeparatorMenuItem
        '
        Me.fileResetSeparatorMenuItem.Index = 1
        Me.fileResetSeparatorMenuItem.Text = "-"
        '
        'fileResetStartDateMenuItem
        '
        Me.fileResetStartDateMenuItem.Index = 2
        Me.fileResetStartDateMenuItem.Text = "Reset &Start Date (to today's date)"
        '
        'fileResetStopDateMenuItem
        '
        Me.fileResetStopDateMenuItem.Index = 3
        Me.fileResetStopDateMenuItem.Text = "Reset S&top Date (to today's date)"
        '
        'fileSeparatorMenuItem
        '
        Me.fileSeparatorMenuItem.Index = 4
        Me.fileSeparatorMenuItem.Text = "-"
        '
        'fileExitMenuItem
        '
        Me.fileExitMenuItem.Index = 5
        Me.fileExitMenuItem.Text = "E&xit"
        '
        'helpMenuItem
        '
        Me.helpMenuItem.Index = 1
        Me.helpMenuItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.helpAboutMenuItem, Me.helpAboutTheJulianDateFormatMenuItem, Me.helpCopyrightMenuItem, Me.helpUpperAndLowerLimitsMenuItem})
        Me.helpMenuItem.Text = "&Help"
        '
        'helpAboutMenuItem
        '
        Me.helpAboutMenuItem.Index = 0
        Me.helpAboutMenuItem.Text = "&About this program"
        '
        'helpAboutTheJulianDateFormatMenuItem
        '
        Me.helpAboutTheJulianDateFormatMenuItem.Index = 1
        Me.helpAboutTheJulianDateFormatMenuItem.Text = "About the &Julian Date Format"
        '
        'helpCopyrightMenuItem
        '
        Me.helpCopyrightMenuItem.Index = 2
        Me.helpCopyrightMenuItem.Text = "&Copyright"
        '
        'helpUpperAndLowerLimitsMenuItem
        '
        Me.helpUpperAndLowerLimitsMenuItem.Index = 3
        Me.helpUpperAndLowerLimitsMenuItem.Text = "&Upper and Lower Limits"
        '
        'DateCalculatorContextMenu
        '
        Me.DateCalculatorContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.helpAboutContextMenuItem, Me.helpAboutJulianDateContextMenuItem, Me.helpCopyrightContextMenuItem, Me.helpUpperAndLowerLimitsContextMenuItem, Me.resetSeparatorContextMenuItem, Me.resetStartDateContextMenuItem, Me.resetStopDateContextMenuItem, Me.exitSeparatorContextMenuItem, Me.exitContextMenuItem})
        '
        'helpAboutContextMenuItem
        '
        Me.helpAboutContextMenuItem.Index = 0
        Me.helpAboutContextMenuItem.Text = "Help - About the Date Calculator Program"
        '
        'helpAboutJulianDateContextMenuItem
        '
        Me.helpAboutJulianDateContextMenuItem.Index = 1
        Me.helpAboutJulianDateContextMenuItem.Text = "Help - About the Julian Date Format"
        '
        'helpCopyrightContextMenuItem
        '
        Me.helpCopyrightContextMenuItem.Index = 2
        Me.helpCopyrightContextMenuItem.Text = "Help - Copyright"
        '
        'resetSeparatorContextMenuItem
        '
        Me.resetSeparatorContextMenuItem.Index = 4
        Me.resetSeparatorContextMenuItem.Text = "-"
        '
        'resetStartDateContextMenuItem
        '
        Me.resetStartDateContextMenuItem.Index = 5
        Me.resetStartDateContextMenuItem.Text = "Reset Start Date (to today's date)"
        '
        'resetStopDateContextMenuItem
        '
        Me.resetStopDateContextMenuItem.Index = 6
        Me.resetStopDateContextMenuItem.Text = "Reset Stop Date (to today's date)"
        '
        'exitSeparatorContextMenuItem
        '
        Me.exitSeparatorContextMenuItem.Index = 7
        Me.exitSeparatorContextMenuItem.Text = "-"
        '
        'exitContextMenuItem
        '
        Me.exitContextMenuItem.Index = 8
        Me.exitContextMenuItem.Text = "Exit"
        '
        'exitTimer
        '
        Me.exitTimer.Interval = 200
        '
        'thankYouLabel
        '
        Me.thankYouLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.thankYouLabel.Location = New System.Drawing.Point(464, 152)
        Me.thankYouLabel.Name = "thankYouLabel"
        Me.thankYouLabel.Size = New System.Drawing.Size(104, 16)
        Me.thankYouLabel.TabIndex = 7
        Me.thankYouLabel.Text = "Thank You,"
        Me.thankYouLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.thankYouLabel.Visible = False
        '
        'authorLabel
        '
        Me.authorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.authorLabel.Location = New System.Drawing.Point(464, 176)
        Me.authorLabel.Name = "authorLabel"
        Me.authorLabel.Size = New System.Drawing.Size(104, 24)
        Me.authorLabel.TabIndex = 8
        Me.authorLabel.Text = "Pat Calvirel"
        Me.authorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.authorLabel.Visible = False
        '
        'helpUpperAndLowerLimitsContextMenuItem
        '
        Me.helpUpperAndLowerLimitsContextMenuItem.Index = 3
        Me.helpUpperAndLowerLimitsContextMenuItem.Text = "Help - Upper and Lower Limits"
        '
        'mainForm
        '
        Me.AcceptButton = Me.calculateJulianDateButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(584, 217)
        Me.ContextMenu = Me.DateCalculatorContextMenu
        Me.Controls.Add(Me.authorLabel)
        Me.Controls.Add(Me.thankYouLabel)
        Me.Controls.Add(Me.stopJulianDateTextBox)
        Me.Controls.Add(Me.startJulianDateTextBox)
        Me.Controls.Add(Me.calculateJulianDateButton)
        Me.Controls.Add(Me.julianDateTitleLabel)
        Me.Controls.Add(Me.differenceLabel)
        Me.Controls.Add(Me.stopDateTitleLabel)
        Me.Controls.Add(Me.startDateTitleLabel)
        Me.Controls.Add(Me.stopDateTimePicker)
        Me.Controls.Add(Me.startDateTimePicker)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu
        Me.Name = "mainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "   Date Calculator"
        Me.ResumeLayout(False)

    End Sub

End Class

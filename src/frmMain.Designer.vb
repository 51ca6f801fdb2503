<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Label1 = New System.Windows.Forms.Label
        Me.picWebSafe = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlColor = New System.Windows.Forms.Panel
        Me.pnlBrightness = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.nudHue = New System.Windows.Forms.NumericUpDown
        Me.nudSaturation = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.nudBrightness = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.nudRed = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.nudGreen = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.nudBlue = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.pnlSelectedColor = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.tmrColourProcess = New System.Windows.Forms.Timer(Me.components)
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.mnuColour = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCopyColourValue = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuContents = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.picWebSafe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudHue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSaturation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'picWebSafe
        '
        Me.picWebSafe.AccessibleDescription = Nothing
        Me.picWebSafe.AccessibleName = Nothing
        resources.ApplyResources(Me.picWebSafe, "picWebSafe")
        Me.picWebSafe.BackgroundImage = Nothing
        Me.picWebSafe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picWebSafe.Font = Nothing
        Me.picWebSafe.ImageLocation = Nothing
        Me.picWebSafe.Name = "picWebSafe"
        Me.picWebSafe.TabStop = False
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'pnlColor
        '
        Me.pnlColor.AccessibleDescription = Nothing
        Me.pnlColor.AccessibleName = Nothing
        resources.ApplyResources(Me.pnlColor, "pnlColor")
        Me.pnlColor.BackgroundImage = Nothing
        Me.pnlColor.Font = Nothing
        Me.pnlColor.Name = "pnlColor"
        '
        'pnlBrightness
        '
        Me.pnlBrightness.AccessibleDescription = Nothing
        Me.pnlBrightness.AccessibleName = Nothing
        resources.ApplyResources(Me.pnlBrightness, "pnlBrightness")
        Me.pnlBrightness.BackgroundImage = Nothing
        Me.pnlBrightness.Font = Nothing
        Me.pnlBrightness.Name = "pnlBrightness"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'nudHue
        '
        Me.nudHue.AccessibleDescription = Nothing
        Me.nudHue.AccessibleName = Nothing
        resources.ApplyResources(Me.nudHue, "nudHue")
        Me.nudHue.Font = Nothing
        Me.nudHue.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudHue.Name = "nudHue"
        '
        'nudSaturation
        '
        Me.nudSaturation.AccessibleDescription = Nothing
        Me.nudSaturation.AccessibleName = Nothing
        resources.ApplyResources(Me.nudSaturation, "nudSaturation")
        Me.nudSaturation.Font = Nothing
        Me.nudSaturation.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudSaturation.Name = "nudSaturation"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'nudBrightness
        '
        Me.nudBrightness.AccessibleDescription = Nothing
        Me.nudBrightness.AccessibleName = Nothing
        resources.ApplyResources(Me.nudBrightness, "nudBrightness")
        Me.nudBrightness.Font = Nothing
        Me.nudBrightness.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudBrightness.Name = "nudBrightness"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'nudRed
        '
        Me.nudRed.AccessibleDescription = Nothing
        Me.nudRed.AccessibleName = Nothing
        resources.ApplyResources(Me.nudRed, "nudRed")
        Me.nudRed.Font = Nothing
        Me.nudRed.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudRed.Name = "nudRed"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        'nudGreen
        '
        Me.nudGreen.AccessibleDescription = Nothing
        Me.nudGreen.AccessibleName = Nothing
        resources.ApplyResources(Me.nudGreen, "nudGreen")
        Me.nudGreen.Font = Nothing
        Me.nudGreen.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudGreen.Name = "nudGreen"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'nudBlue
        '
        Me.nudBlue.AccessibleDescription = Nothing
        Me.nudBlue.AccessibleName = Nothing
        resources.ApplyResources(Me.nudBlue, "nudBlue")
        Me.nudBlue.Font = Nothing
        Me.nudBlue.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudBlue.Name = "nudBlue"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        '
        'pnlSelectedColor
        '
        Me.pnlSelectedColor.AccessibleDescription = Nothing
        Me.pnlSelectedColor.AccessibleName = Nothing
        resources.ApplyResources(Me.pnlSelectedColor, "pnlSelectedColor")
        Me.pnlSelectedColor.BackgroundImage = Nothing
        Me.pnlSelectedColor.Font = Nothing
        Me.pnlSelectedColor.Name = "pnlSelectedColor"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Font = Nothing
        Me.Label10.Name = "Label10"
        '
        'txtValue
        '
        Me.txtValue.AccessibleDescription = Nothing
        Me.txtValue.AccessibleName = Nothing
        resources.ApplyResources(Me.txtValue, "txtValue")
        Me.txtValue.BackgroundImage = Nothing
        Me.txtValue.Font = Nothing
        Me.txtValue.Name = "txtValue"
        '
        'cmdOK
        '
        Me.cmdOK.AccessibleDescription = Nothing
        Me.cmdOK.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdOK, "cmdOK")
        Me.cmdOK.BackgroundImage = Nothing
        Me.cmdOK.Font = Nothing
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleDescription = Nothing
        Me.cmdCancel.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdCancel, "cmdCancel")
        Me.cmdCancel.BackgroundImage = Nothing
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = Nothing
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'tmrColourProcess
        '
        Me.tmrColourProcess.Enabled = True
        Me.tmrColourProcess.Interval = 1
        '
        'mnuMain
        '
        Me.mnuMain.AccessibleDescription = Nothing
        Me.mnuMain.AccessibleName = Nothing
        resources.ApplyResources(Me.mnuMain, "mnuMain")
        Me.mnuMain.BackgroundImage = Nothing
        Me.mnuMain.Font = Nothing
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuColour, Me.mnuHelp})
        Me.mnuMain.Name = "mnuMain"
        '
        'mnuColour
        '
        Me.mnuColour.AccessibleDescription = Nothing
        Me.mnuColour.AccessibleName = Nothing
        resources.ApplyResources(Me.mnuColour, "mnuColour")
        Me.mnuColour.BackgroundImage = Nothing
        Me.mnuColour.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCopyColourValue, Me.mnuExit})
        Me.mnuColour.Name = "mnuColour"
        Me.mnuColour.ShortcutKeyDisplayString = Nothing
        '
        'mnuCopyColourValue
        '
        Me.mnuCopyColourValue.AccessibleDescription = Nothing
        Me.mnuCopyColourValue.AccessibleName = Nothing
        resources.ApplyResources(Me.mnuCopyColourValue, "mnuCopyColourValue")
        Me.mnuCopyColourValue.BackgroundImage = Nothing
        Me.mnuCopyColourValue.Name = "mnuCopyColourValue"
        Me.mnuCopyColourValue.ShortcutKeyDisplayString = Nothing
        '
        'mnuExit
        '
        Me.mnuExit.AccessibleDescription = Nothing
        Me.mnuExit.AccessibleName = Nothing
        resources.ApplyResources(Me.mnuExit, "mnuExit")
        Me.mnuExit.BackgroundImage = Nothing
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.ShortcutKeyDisplayString = Nothing
        '
        'mnuHelp
        '
        Me.mnuHelp.AccessibleDescription = Nothing
        Me.mnuHelp.AccessibleName = Nothing
        resources.ApplyResources(Me.mnuHelp, "mnuHelp")
        Me.mnuHelp.BackgroundImage = Nothing
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContents, Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.ShortcutKeyDisplayString = Nothing
        '
        'mnuContents
        '
        Me.mnuContents.AccessibleDescription = Nothing
        Me.mnuContents.AccessibleName = Nothing
        resources.ApplyResources(Me.mnuContents, "mnuContents")
        Me.mnuContents.BackgroundImage = Nothing
        Me.mnuContents.Name = "mnuContents"
        Me.mnuContents.ShortcutKeyDisplayString = Nothing
        '
        'mnuAbout
        '
        Me.mnuAbout.AccessibleDescription = Nothing
        Me.mnuAbout.AccessibleName = Nothing
        resources.ApplyResources(Me.mnuAbout, "mnuAbout")
        Me.mnuAbout.BackgroundImage = Nothing
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.ShortcutKeyDisplayString = Nothing
        '
        'frmMain
        '
        Me.AcceptButton = Me.cmdOK
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.CancelButton = Me.cmdCancel
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.pnlSelectedColor)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.nudBlue)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.nudGreen)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.nudRed)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.nudBrightness)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.nudSaturation)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.nudHue)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pnlBrightness)
        Me.Controls.Add(Me.pnlColor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.picWebSafe)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.mnuMain)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.mnuMain
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        CType(Me.picWebSafe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudHue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSaturation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBlue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picWebSafe As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlColor As System.Windows.Forms.Panel
    Friend WithEvents pnlBrightness As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nudHue As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudSaturation As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudBrightness As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nudRed As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nudGreen As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents nudBlue As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnlSelectedColor As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tmrColourProcess As System.Windows.Forms.Timer
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuColour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCopyColourValue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
  Partial Class About
  Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
  <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
    MyBase.New()
    'This call is required by the Windows Form Designer.
    InitializeComponent()
  End Sub
  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
    If Disposing Then
      If Not components Is Nothing Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(Disposing)
  End Sub
  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer
  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
    Me.cmdOK = New System.Windows.Forms.Button
    Me.Label1 = New System.Windows.Forms.Label
    Me.lblProductVersion = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label4 = New System.Windows.Forms.Label
    Me.lblWebsite = New System.Windows.Forms.Label
    Me.Label5 = New System.Windows.Forms.Label
    Me.lblSupport = New System.Windows.Forms.Label
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.Label8 = New System.Windows.Forms.Label
    Me.Label7 = New System.Windows.Forms.Label
    Me.Label6 = New System.Windows.Forms.Label
    Me.Label9 = New System.Windows.Forms.Label
    Me.PictureBox1 = New System.Windows.Forms.PictureBox
    Me.cmdCheckForUpdates = New System.Windows.Forms.Button
    Me.GroupBox1.SuspendLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'cmdOK
    '
    Me.cmdOK.Location = New System.Drawing.Point(352, 304)
    Me.cmdOK.Name = "cmdOK"
    Me.cmdOK.Size = New System.Drawing.Size(75, 23)
    Me.cmdOK.TabIndex = 9
    Me.cmdOK.Text = "&OK"
    Me.cmdOK.UseVisualStyleBackColor = True
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(104, 8)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(100, 13)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Web Palette Pro"
    '
    'lblProductVersion
    '
    Me.lblProductVersion.AutoSize = True
    Me.lblProductVersion.Location = New System.Drawing.Point(104, 24)
    Me.lblProductVersion.Name = "lblProductVersion"
    Me.lblProductVersion.Size = New System.Drawing.Size(88, 13)
    Me.lblProductVersion.TabIndex = 1
    Me.lblProductVersion.Text = "Product Version: "
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(104, 48)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(261, 13)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "Copyright © 2005 - 2008 Fabrikam Software Pty. Ltd."
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(104, 64)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(203, 13)
    Me.Label3.TabIndex = 3
    Me.Label3.Text = "Australian Company Number 000 000 000"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(104, 96)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(236, 13)
    Me.Label4.TabIndex = 4
    Me.Label4.Text = "Visit the Fabrikam Software website at"
    '
    'lblWebsite
    '
    Me.lblWebsite.AutoSize = True
    Me.lblWebsite.Cursor = System.Windows.Forms.Cursors.Hand
    Me.lblWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblWebsite.ForeColor = System.Drawing.Color.Blue
    Me.lblWebsite.Location = New System.Drawing.Point(344, 96)
    Me.lblWebsite.Name = "lblWebsite"
    Me.lblWebsite.Size = New System.Drawing.Size(90, 13)
    Me.lblWebsite.TabIndex = 5
    Me.lblWebsite.Text = "www.elvonex.com"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(104, 112)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(159, 13)
    Me.Label5.TabIndex = 6
    Me.Label5.Text = "Technical support is available at"
    '
    'lblSupport
    '
    Me.lblSupport.AutoSize = True
    Me.lblSupport.Cursor = System.Windows.Forms.Cursors.Hand
    Me.lblSupport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblSupport.ForeColor = System.Drawing.Color.Blue
    Me.lblSupport.Location = New System.Drawing.Point(272, 112)
    Me.lblSupport.Name = "lblSupport"
    Me.lblSupport.Size = New System.Drawing.Size(120, 13)
    Me.lblSupport.TabIndex = 7
    Me.lblSupport.Text = "www.HelpCentre.example"
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.Label8)
    Me.GroupBox1.Controls.Add(Me.Label7)
    Me.GroupBox1.Controls.Add(Me.Label6)
    Me.GroupBox1.Controls.Add(Me.Label9)
    Me.GroupBox1.Location = New System.Drawing.Point(104, 136)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(424, 160)
    Me.GroupBox1.TabIndex = 8
    Me.GroupBox1.TabStop = False
    '
    'Label8
    '
    Me.Label8.Location = New System.Drawing.Point(8, 88)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(408, 32)
    Me.Label8.TabIndex = 2
    Me.Label8.Text = "Web Palette Pro and  Fabrikam Software are trademarks of Fabrikam Software " & _
    "Pty. Ltd."
    '
    'Label7
    '
    Me.Label7.Location = New System.Drawing.Point(8, 48)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(408, 40)
    Me.Label7.TabIndex = 1
    Me.Label7.Text = "Unauthorised reproduction or distribution of this program, or any portin of it, ma" & _
    "y result in severe civil and criminal penalties, and will be prosecuted to the ma" & _
    "ximim extent possible under law."
    '
    'Label6
    '
    Me.Label6.Location = New System.Drawing.Point(8, 16)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(408, 32)
    Me.Label6.TabIndex = 0
    Me.Label6.Text = "Warning: This computer program is protected by copyright law and inter" & _
    "national copyright treaties."
    '
    'Label9
    '
    Me.Label9.Location = New System.Drawing.Point(8, 120)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(408, 32)
    Me.Label9.TabIndex = 3
    Me.Label9.Text = "Microsoft, Microsoft Internet Explorer and Microsoft Windows are either registere" & _
    "d trademarks of Microsoft Corporation in the United States and/or other countrie" & _
    "s."
    '
    'PictureBox1
    '
    Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
    Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(96, 336)
    Me.PictureBox1.TabIndex = 10
    Me.PictureBox1.TabStop = False
    '
    'cmdCheckForUpdates
    '
    Me.cmdCheckForUpdates.Location = New System.Drawing.Point(152, 304)
    Me.cmdCheckForUpdates.Name = "cmdCheckForUpdates"
    Me.cmdCheckForUpdates.Size = New System.Drawing.Size(176, 23)
    Me.cmdCheckForUpdates.TabIndex = 11
    Me.cmdCheckForUpdates.Text = "Check for software updates..."
    Me.cmdCheckForUpdates.UseVisualStyleBackColor = True
    '
    'About
    '
    Me.AcceptButton = Me.cmdOK
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(535, 332)
    Me.Controls.Add(Me.lblSupport)
    Me.Controls.Add(Me.lblWebsite)
    Me.Controls.Add(Me.cmdCheckForUpdates)
    Me.Controls.Add(Me.PictureBox1)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.lblProductVersion)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.cmdOK)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "About"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "About Web Palette Pro"
    Me.GroupBox1.ResumeLayout(False)
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents cmdOK As System.Windows.Forms.Button
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents lblProductVersion As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents lblWebsite As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents lblSupport As System.Windows.Forms.Label
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents cmdCheckForUpdates As System.Windows.Forms.Button
  Friend WithEvents Label9 As System.Windows.Forms.Label
#End Region
End Class

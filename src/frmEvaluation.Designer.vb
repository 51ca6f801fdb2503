<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
  Partial Class frmEvaluation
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
    Me.lblMessage = New System.Windows.Forms.Label
    Me.cmdYes = New System.Windows.Forms.Button
    Me.cmdNo = New System.Windows.Forms.Button
    Me.SuspendLayout()
    '
    'lblMessage
    '
    Me.lblMessage.Location = New System.Drawing.Point(12, 12)
    Me.lblMessage.Name = "lblMessage"
    Me.lblMessage.Size = New System.Drawing.Size(336, 48)
    Me.lblMessage.TabIndex = 0
    Me.lblMessage.Text = "This copy of Web Palette Pro is not registered." & vbCrLf & vbCrLf & _
    "Do you want to continue evaluating it?"
    '
    'cmdYes
    '
    Me.cmdYes.DialogResult = System.Windows.Forms.DialogResult.Yes
    Me.cmdYes.Location = New System.Drawing.Point(192, 72)
    Me.cmdYes.Name = "cmdYes"
    Me.cmdYes.Size = New System.Drawing.Size(75, 23)
    Me.cmdYes.TabIndex = 1
    Me.cmdYes.Text = "&Yes"
    Me.cmdYes.UseVisualStyleBackColor = True
    '
    'cmdNo
    '
    Me.cmdNo.DialogResult = System.Windows.Forms.DialogResult.No
    Me.cmdNo.Location = New System.Drawing.Point(273, 72)
    Me.cmdNo.Name = "cmdNo"
    Me.cmdNo.Size = New System.Drawing.Size(75, 23)
    Me.cmdNo.TabIndex = 2
    Me.cmdNo.Text = "&No"
    Me.cmdNo.UseVisualStyleBackColor = True
    '
    'frmEvaluation
    '
    Me.AcceptButton = Me.cmdYes
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.cmdNo
    Me.ClientSize = New System.Drawing.Size(360, 107)
    Me.Controls.Add(Me.cmdNo)
    Me.Controls.Add(Me.cmdYes)
    Me.Controls.Add(Me.lblMessage)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmEvaluation"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Web Palette Pro Evaluation"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents lblMessage As System.Windows.Forms.Label
  Friend WithEvents cmdYes As System.Windows.Forms.Button
  Friend WithEvents cmdNo As System.Windows.Forms.Button
#End Region
End Class

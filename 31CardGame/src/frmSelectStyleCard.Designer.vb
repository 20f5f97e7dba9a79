Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSelectStyleCard
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
   MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
   Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
   Friend WithEvents optStyle7 As System.Windows.Forms.RadioButton
   Friend WithEvents ImgStyle1 As System.Windows.Forms.PictureBox
   Friend WithEvents ImgStyle2 As System.Windows.Forms.PictureBox
   Friend WithEvents optStyle6 As System.Windows.Forms.RadioButton
   Friend WithEvents ImgStyle3 As System.Windows.Forms.PictureBox
   Friend WithEvents ImgStyle4 As System.Windows.Forms.PictureBox
   Friend WithEvents CmdOK As System.Windows.Forms.Button
   Friend WithEvents ImgStyle5 As System.Windows.Forms.PictureBox
   Friend WithEvents ImgStyle6 As System.Windows.Forms.PictureBox
   Friend WithEvents optStyle5 As System.Windows.Forms.RadioButton
   Friend WithEvents ImgStyle7 As System.Windows.Forms.PictureBox
   Friend WithEvents ImgStyle8 As System.Windows.Forms.PictureBox
   Friend WithEvents optStyle1 As System.Windows.Forms.RadioButton
   Friend WithEvents CmdCancel As System.Windows.Forms.Button
   Friend WithEvents optStyle2 As System.Windows.Forms.RadioButton
   Friend WithEvents optStyle3 As System.Windows.Forms.RadioButton
   Friend WithEvents optStyle4 As System.Windows.Forms.RadioButton
   Friend WithEvents optStyle8 As System.Windows.Forms.RadioButton
#End Region
   <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		'NOTE: The following procedure is required by the Windows Form Designer
		'It can be modified using the Windows Form Designer.
		'Do not modify it using the code editor.
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSelectStyleCard))
      Me.GroupBox1 = New System.Windows.Forms.GroupBox()
      Me.optStyle8 = New System.Windows.Forms.RadioButton()
      Me.optStyle7 = New System.Windows.Forms.RadioButton()
      Me.optStyle6 = New System.Windows.Forms.RadioButton()
      Me.optStyle5 = New System.Windows.Forms.RadioButton()
      Me.optStyle4 = New System.Windows.Forms.RadioButton()
      Me.optStyle3 = New System.Windows.Forms.RadioButton()
      Me.optStyle2 = New System.Windows.Forms.RadioButton()
      Me.optStyle1 = New System.Windows.Forms.RadioButton()
      Me.ImgStyle8 = New System.Windows.Forms.PictureBox()
      Me.ImgStyle7 = New System.Windows.Forms.PictureBox()
      Me.ImgStyle6 = New System.Windows.Forms.PictureBox()
      Me.ImgStyle5 = New System.Windows.Forms.PictureBox()
      Me.ImgStyle4 = New System.Windows.Forms.PictureBox()
      Me.ImgStyle3 = New System.Windows.Forms.PictureBox()
      Me.ImgStyle2 = New System.Windows.Forms.PictureBox()
      Me.ImgStyle1 = New System.Windows.Forms.PictureBox()
      Me.CmdOK = New System.Windows.Forms.Button()
      Me.CmdCancel = New System.Windows.Forms.Button()
      Me.GroupBox1.SuspendLayout()
      Me.SuspendLayout()
      '
      'GroupBox1
      '
      Me.GroupBox1.BackColor = System.Drawing.Color.Gainsboro
      Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.optStyle8, Me.optStyle7, Me.optStyle6, Me.optStyle5, Me.optStyle4, Me.optStyle3, Me.optStyle2, Me.optStyle1, Me.ImgStyle8, Me.ImgStyle7, Me.ImgStyle6, Me.ImgStyle5, Me.ImgStyle4, Me.ImgStyle3, Me.ImgStyle2, Me.ImgStyle1})
      Me.GroupBox1.Location = New System.Drawing.Point(16, 8)
      Me.GroupBox1.Name = "GroupBox1"
      Me.GroupBox1.Size = New System.Drawing.Size(320, 272)
      Me.GroupBox1.TabIndex = 0
      Me.GroupBox1.TabStop = False
      '
      'optStyle8
      '
      Me.optStyle8.Location = New System.Drawing.Point(256, 240)
      Me.optStyle8.Name = "optStyle8"
      Me.optStyle8.Size = New System.Drawing.Size(16, 16)
      Me.optStyle8.TabIndex = 15
      '
      'optStyle7
      '
      Me.optStyle7.Location = New System.Drawing.Point(184, 240)
      Me.optStyle7.Name = "optStyle7"
      Me.optStyle7.Size = New System.Drawing.Size(16, 16)
      Me.optStyle7.TabIndex = 14
      '
      'optStyle6
      '
      Me.optStyle6.Location = New System.Drawing.Point(120, 240)
      Me.optStyle6.Name = "optStyle6"
      Me.optStyle6.Size = New System.Drawing.Size(16, 16)
      Me.optStyle6.TabIndex = 13
      '
      'optStyle5
      '
      Me.optStyle5.Location = New System.Drawing.Point(40, 240)
      Me.optStyle5.Name = "optStyle5"
      Me.optStyle5.Size = New System.Drawing.Size(16, 16)
      Me.optStyle5.TabIndex = 12
      '
      'optStyle4
      '
      Me.optStyle4.Location = New System.Drawing.Point(256, 16)
      Me.optStyle4.Name = "optStyle4"
      Me.optStyle4.Size = New System.Drawing.Size(16, 16)
      Me.optStyle4.TabIndex = 11
      '
      'optStyle3
      '
      Me.optStyle3.Location = New System.Drawing.Point(184, 16)
      Me.optStyle3.Name = "optStyle3"
      Me.optStyle3.Size = New System.Drawing.Size(16, 16)
      Me.optStyle3.TabIndex = 10
      '
      'optStyle2
      '
      Me.optStyle2.Location = New System.Drawing.Point(120, 16)
      Me.optStyle2.Name = "optStyle2"
      Me.optStyle2.Size = New System.Drawing.Size(16, 16)
      Me.optStyle2.TabIndex = 9
      '
      'optStyle1
      '
      Me.optStyle1.Location = New System.Drawing.Point(48, 16)
      Me.optStyle1.Name = "optStyle1"
      Me.optStyle1.Size = New System.Drawing.Size(16, 16)
      Me.optStyle1.TabIndex = 8
      '
      'ImgStyle8
      '
      Me.ImgStyle8.Cursor = System.Windows.Forms.Cursors.Hand
      Me.ImgStyle8.Location = New System.Drawing.Point(224, 144)
      Me.ImgStyle8.Name = "ImgStyle8"
      Me.ImgStyle8.Size = New System.Drawing.Size(71, 96)
      Me.ImgStyle8.TabIndex = 7
      Me.ImgStyle8.TabStop = False
      '
      'ImgStyle7
      '
      Me.ImgStyle7.Cursor = System.Windows.Forms.Cursors.Hand
      Me.ImgStyle7.Location = New System.Drawing.Point(160, 144)
      Me.ImgStyle7.Name = "ImgStyle7"
      Me.ImgStyle7.Size = New System.Drawing.Size(71, 96)
      Me.ImgStyle7.TabIndex = 6
      Me.ImgStyle7.TabStop = False
      '
      'ImgStyle6
      '
      Me.ImgStyle6.Cursor = System.Windows.Forms.Cursors.Hand
      Me.ImgStyle6.Location = New System.Drawing.Point(88, 144)
      Me.ImgStyle6.Name = "ImgStyle6"
      Me.ImgStyle6.Size = New System.Drawing.Size(71, 96)
      Me.ImgStyle6.TabIndex = 5
      Me.ImgStyle6.TabStop = False
      '
      'ImgStyle5
      '
      Me.ImgStyle5.Cursor = System.Windows.Forms.Cursors.Hand
      Me.ImgStyle5.Location = New System.Drawing.Point(16, 144)
      Me.ImgStyle5.Name = "ImgStyle5"
      Me.ImgStyle5.Size = New System.Drawing.Size(71, 96)
      Me.ImgStyle5.TabIndex = 4
      Me.ImgStyle5.TabStop = False
      '
      'ImgStyle4
      '
      Me.ImgStyle4.Cursor = System.Windows.Forms.Cursors.Hand
      Me.ImgStyle4.Location = New System.Drawing.Point(224, 32)
      Me.ImgStyle4.Name = "ImgStyle4"
      Me.ImgStyle4.Size = New System.Drawing.Size(71, 96)
      Me.ImgStyle4.TabIndex = 3
      Me.ImgStyle4.TabStop = False
      '
      'ImgStyle3
      '
      Me.ImgStyle3.Cursor = System.Windows.Forms.Cursors.Hand
      Me.ImgStyle3.Location = New System.Drawing.Point(160, 32)
      Me.ImgStyle3.Name = "ImgStyle3"
      Me.ImgStyle3.Size = New System.Drawing.Size(71, 96)
      Me.ImgStyle3.TabIndex = 2
      Me.ImgStyle3.TabStop = False
      '
      'ImgStyle2
      '
      Me.ImgStyle2.Cursor = System.Windows.Forms.Cursors.Hand
      Me.ImgStyle2.Location = New System.Drawing.Point(88, 32)
      Me.ImgStyle2.Name = "ImgStyle2"
      Me.ImgStyle2.Size = New System.Drawing.Size(71, 96)
      Me.ImgStyle2.TabIndex = 1
      Me.ImgStyle2.TabStop = False
      '
      'ImgStyle1
      '
      Me.ImgStyle1.Cursor = System.Windows.Forms.Cursors.Hand
      Me.ImgStyle1.Location = New System.Drawing.Point(16, 32)
      Me.ImgStyle1.Name = "ImgStyle1"
      Me.ImgStyle1.Size = New System.Drawing.Size(71, 96)
      Me.ImgStyle1.TabIndex = 0
      Me.ImgStyle1.TabStop = False
      '
      'CmdOK
      '
      Me.CmdOK.BackColor = System.Drawing.Color.ForestGreen
      Me.CmdOK.Cursor = System.Windows.Forms.Cursors.Hand
      Me.CmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
      Me.CmdOK.ForeColor = System.Drawing.Color.Yellow
      Me.CmdOK.Location = New System.Drawing.Point(72, 296)
      Me.CmdOK.Name = "CmdOK"
      Me.CmdOK.Size = New System.Drawing.Size(96, 24)
      Me.CmdOK.TabIndex = 1
      Me.CmdOK.Text = "OK"
      '
      'CmdCancel
      '
      Me.CmdCancel.BackColor = System.Drawing.Color.OrangeRed
      Me.CmdCancel.Cursor = System.Windows.Forms.Cursors.Hand
      Me.CmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
      Me.CmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
      Me.CmdCancel.ForeColor = System.Drawing.Color.Yellow
      Me.CmdCancel.Location = New System.Drawing.Point(184, 296)
      Me.CmdCancel.Name = "CmdCancel"
      Me.CmdCancel.Size = New System.Drawing.Size(96, 24)
      Me.CmdCancel.TabIndex = 2
      Me.CmdCancel.Text = "Ακύρωση"
      '
      'frmSelectStyleCard
      '
      Me.AcceptButton = Me.CmdOK
      Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
      Me.CancelButton = Me.CmdCancel
      Me.ClientSize = New System.Drawing.Size(352, 333)
      Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.CmdCancel, Me.CmdOK, Me.GroupBox1})
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.MaximizeBox = False
      Me.Name = "frmSelectStyleCard"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "Επιλογή στυλ κάρτας"
      Me.GroupBox1.ResumeLayout(False)
      Me.ResumeLayout(False)

   End Sub
End Class

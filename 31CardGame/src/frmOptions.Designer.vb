Partial Class frmOptions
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents RdWinsNoOne As System.Windows.Forms.RadioButton
    Friend WithEvents RdWinsPlayer As System.Windows.Forms.RadioButton
    Friend WithEvents LbtnClose As LightButton.LightButton
    Friend WithEvents RdWinsComputer As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RdWinsNoOne = New System.Windows.Forms.RadioButton
        Me.RdWinsPlayer = New System.Windows.Forms.RadioButton
        Me.RdWinsComputer = New System.Windows.Forms.RadioButton
        Me.LbtnClose = New LightButton.LightButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.RdWinsNoOne, Me.RdWinsPlayer, Me.RdWinsComputer})
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(328, 128)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Καθορίστε τί θα γίνει σε περίπτωση ισοβαθμίας πόντων:"
        '
        'RdWinsNoOne
        '
        Me.RdWinsNoOne.Location = New System.Drawing.Point(24, 80)
        Me.RdWinsNoOne.Name = "RdWinsNoOne"
        Me.RdWinsNoOne.Size = New System.Drawing.Size(272, 24)
        Me.RdWinsNoOne.TabIndex = 2
        Me.RdWinsNoOne.Text = "Δεν κερδίζει κανένας (Μέτριο)"
        '
        'RdWinsPlayer
        '
        Me.RdWinsPlayer.Location = New System.Drawing.Point(24, 56)
        Me.RdWinsPlayer.Name = "RdWinsPlayer"
        Me.RdWinsPlayer.Size = New System.Drawing.Size(272, 24)
        Me.RdWinsPlayer.TabIndex = 1
        Me.RdWinsPlayer.Text = "Ο παίκτης κερδίζει (Εύκολο)"
        '
        'RdWinsComputer
        '
        Me.RdWinsComputer.Location = New System.Drawing.Point(24, 32)
        Me.RdWinsComputer.Name = "RdWinsComputer"
        Me.RdWinsComputer.Size = New System.Drawing.Size(272, 24)
        Me.RdWinsComputer.TabIndex = 0
        Me.RdWinsComputer.Text = "Ο Υπολογιστής κερδίζει (Δύσκολο)"
        '
        'LbtnClose
        '
        Me.LbtnClose.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.LbtnClose.BackColorDown = System.Drawing.Color.Blue
        Me.LbtnClose.BackColorDown2 = System.Drawing.Color.Aqua
        Me.LbtnClose.BackColorOver = System.Drawing.Color.Gold
        Me.LbtnClose.BackColorOver2 = System.Drawing.Color.Orange
        Me.LbtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.LbtnClose.Enlarge = True
        Me.LbtnClose.EnlargePercent = "2"
        Me.LbtnClose.ForeColorDown = System.Drawing.Color.LightBlue
        Me.LbtnClose.ForeColorOver = System.Drawing.Color.Red
        Me.LbtnClose.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.LbtnClose.GradientUse = True
        Me.LbtnClose.Location = New System.Drawing.Point(133, 152)
        Me.LbtnClose.Name = "LbtnClose"
        Me.LbtnClose.Size = New System.Drawing.Size(104, 24)
        Me.LbtnClose.TabIndex = 1
        Me.LbtnClose.Text = "Κλείσιμο"
        '
        'frmOptions
        '
        Me.AcceptButton = Me.LbtnClose
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.LbtnClose
        Me.ClientSize = New System.Drawing.Size(370, 191)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LbtnClose, Me.GroupBox1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Επιλογές"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

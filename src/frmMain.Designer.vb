<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.drvDrive = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
        Me.dirDir = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
        Me.btnUnlock = New System.Windows.Forms.Button
        Me.btnLock = New System.Windows.Forms.Button
        Me.PanelHead = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.LinkAbout = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PanelHead.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'drvDrive
        '
        Me.drvDrive.BackColor = System.Drawing.SystemColors.Window
        Me.drvDrive.Cursor = System.Windows.Forms.Cursors.Default
        Me.drvDrive.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drvDrive.ForeColor = System.Drawing.SystemColors.WindowText
        Me.drvDrive.FormattingEnabled = True
        Me.drvDrive.Location = New System.Drawing.Point(22, 26)
        Me.drvDrive.Name = "drvDrive"
        Me.drvDrive.Size = New System.Drawing.Size(218, 21)
        Me.drvDrive.TabIndex = 1
        '
        'dirDir
        '
        Me.dirDir.BackColor = System.Drawing.SystemColors.Window
        Me.dirDir.Cursor = System.Windows.Forms.Cursors.Default
        Me.dirDir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dirDir.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dirDir.FormattingEnabled = True
        Me.dirDir.IntegralHeight = False
        Me.dirDir.Location = New System.Drawing.Point(22, 53)
        Me.dirDir.Name = "dirDir"
        Me.dirDir.Size = New System.Drawing.Size(218, 154)
        Me.dirDir.TabIndex = 2
        '
        'btnUnlock
        '
        Me.btnUnlock.BackColor = System.Drawing.SystemColors.Control
        Me.btnUnlock.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnUnlock.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnlock.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUnlock.Image = CType(resources.GetObject("btnUnlock.Image"), System.Drawing.Image)
        Me.btnUnlock.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUnlock.Location = New System.Drawing.Point(134, 15)
        Me.btnUnlock.Name = "btnUnlock"
        Me.btnUnlock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnUnlock.Size = New System.Drawing.Size(106, 56)
        Me.btnUnlock.TabIndex = 4
        Me.btnUnlock.Text = "Unlock"
        Me.btnUnlock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUnlock.UseVisualStyleBackColor = False
        '
        'btnLock
        '
        Me.btnLock.BackColor = System.Drawing.SystemColors.Control
        Me.btnLock.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnLock.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLock.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnLock.Image = CType(resources.GetObject("btnLock.Image"), System.Drawing.Image)
        Me.btnLock.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLock.Location = New System.Drawing.Point(22, 16)
        Me.btnLock.Name = "btnLock"
        Me.btnLock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnLock.Size = New System.Drawing.Size(106, 56)
        Me.btnLock.TabIndex = 3
        Me.btnLock.Text = "Lock"
        Me.btnLock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLock.UseVisualStyleBackColor = False
        '
        'PanelHead
        '
        Me.PanelHead.Controls.Add(Me.Label2)
        Me.PanelHead.Controls.Add(Me.LinkAbout)
        Me.PanelHead.Controls.Add(Me.Label1)
        Me.PanelHead.Controls.Add(Me.PictureBox1)
        Me.PanelHead.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelHead.Location = New System.Drawing.Point(0, 0)
        Me.PanelHead.Name = "PanelHead"
        Me.PanelHead.Size = New System.Drawing.Size(203, 302)
        Me.PanelHead.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(65, 247)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Made in Dungun"
        '
        'LinkAbout
        '
        Me.LinkAbout.BackColor = System.Drawing.Color.Transparent
        Me.LinkAbout.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LinkAbout.LinkColor = System.Drawing.Color.White
        Me.LinkAbout.Location = New System.Drawing.Point(0, 279)
        Me.LinkAbout.Name = "LinkAbout"
        Me.LinkAbout.Size = New System.Drawing.Size(203, 23)
        Me.LinkAbout.TabIndex = 3
        Me.LinkAbout.TabStop = True
        Me.LinkAbout.Text = "About PenyuRadius"
        Me.LinkAbout.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(51, 227)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "PenyuLocker"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(179, 197)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.drvDrive)
        Me.GroupBox1.Controls.Add(Me.dirDir)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(203, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(257, 222)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Double Click Folder to Lock/Unlock"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnLock)
        Me.GroupBox2.Controls.Add(Me.btnUnlock)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(203, 222)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(257, 80)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        '
        'frmMain
        '
        Me.AcceptButton = Me.btnLock
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 302)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PanelHead)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PenyuLocker"
        Me.PanelHead.ResumeLayout(False)
        Me.PanelHead.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents drvDrive As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
    Public WithEvents dirDir As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
    Public WithEvents btnUnlock As System.Windows.Forms.Button
    Public WithEvents btnLock As System.Windows.Forms.Button
    Friend WithEvents PanelHead As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkAbout As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class

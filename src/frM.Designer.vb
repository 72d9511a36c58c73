<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frM))
        Me.lstLetters = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comDrive = New System.Windows.Forms.ComboBox()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdCreate = New System.Windows.Forms.Button()
        Me.cmdRunScript = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tTarget = New System.Windows.Forms.TextBox()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.tScript = New System.Windows.Forms.TextBox()
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog()
        Me.q = New System.Windows.Forms.Label()
        Me.SFD = New System.Windows.Forms.SaveFileDialog()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.tSc2 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstLetters
        '
        Me.lstLetters.FormattingEnabled = True
        Me.lstLetters.ItemHeight = 14
        Me.lstLetters.Items.AddRange(New Object() {"c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"})
        Me.lstLetters.Location = New System.Drawing.Point(48, 57)
        Me.lstLetters.Name = "lstLetters"
        Me.lstLetters.Size = New System.Drawing.Size(52, 32)
        Me.lstLetters.TabIndex = 1
        Me.lstLetters.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(95, 159)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 14)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Select drive letter"
        '
        'comDrive
        '
        Me.comDrive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comDrive.FormattingEnabled = True
        Me.comDrive.Location = New System.Drawing.Point(98, 177)
        Me.comDrive.Name = "comDrive"
        Me.comDrive.Size = New System.Drawing.Size(88, 22)
        Me.comDrive.TabIndex = 3
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(358, 230)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(91, 23)
        Me.cmdClose.TabIndex = 4
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdCreate
        '
        Me.cmdCreate.Location = New System.Drawing.Point(261, 230)
        Me.cmdCreate.Name = "cmdCreate"
        Me.cmdCreate.Size = New System.Drawing.Size(91, 23)
        Me.cmdCreate.TabIndex = 5
        Me.cmdCreate.Text = "Create"
        Me.cmdCreate.UseVisualStyleBackColor = True
        '
        'cmdRunScript
        '
        Me.cmdRunScript.Location = New System.Drawing.Point(164, 230)
        Me.cmdRunScript.Name = "cmdRunScript"
        Me.cmdRunScript.Size = New System.Drawing.Size(91, 23)
        Me.cmdRunScript.TabIndex = 6
        Me.cmdRunScript.Text = "Run Script"
        Me.cmdRunScript.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(222, 159)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 14)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Select target (click to select)"
        '
        'tTarget
        '
        Me.tTarget.BackColor = System.Drawing.Color.White
        Me.tTarget.Location = New System.Drawing.Point(225, 177)
        Me.tTarget.Name = "tTarget"
        Me.tTarget.ReadOnly = True
        Me.tTarget.Size = New System.Drawing.Size(189, 20)
        Me.tTarget.TabIndex = 9
        '
        'cmdHelp
        '
        Me.cmdHelp.Location = New System.Drawing.Point(67, 230)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(91, 23)
        Me.cmdHelp.TabIndex = 11
        Me.cmdHelp.Text = "Help"
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'tScript
        '
        Me.tScript.Location = New System.Drawing.Point(106, 57)
        Me.tScript.Multiline = True
        Me.tScript.Name = "tScript"
        Me.tScript.Size = New System.Drawing.Size(65, 16)
        Me.tScript.TabIndex = 12
        Me.tScript.Text = "echo off" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cd"
        Me.tScript.Visible = False
        '
        'q
        '
        Me.q.AutoSize = True
        Me.q.Location = New System.Drawing.Point(177, 60)
        Me.q.Name = "q"
        Me.q.Size = New System.Drawing.Size(11, 14)
        Me.q.TabIndex = 13
        Me.q.Text = """"
        Me.q.Visible = False
        '
        'SFD
        '
        Me.SFD.Filter = "vdSrcipt File | *.vdScript"
        '
        'OFD
        '
        Me.OFD.Filter = "vdSrcipt File | *.vdScript"
        '
        'tSc2
        '
        Me.tSc2.Location = New System.Drawing.Point(194, 60)
        Me.tSc2.Multiline = True
        Me.tSc2.Name = "tSc2"
        Me.tSc2.Size = New System.Drawing.Size(65, 16)
        Me.tSc2.TabIndex = 14
        Me.tSc2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.vd3
        Me.PictureBox1.Location = New System.Drawing.Point(-3, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(516, 90)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label3.Location = New System.Drawing.Point(12, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(487, 38)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "VIRTUAL DRIVE is software made for add hard disk drives on 'Computer' (root) area." & _
    " This software allow to link local folders in to 'Computer' as drives."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(511, 274)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tSc2)
        Me.Controls.Add(Me.q)
        Me.Controls.Add(Me.tScript)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.tTarget)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdRunScript)
        Me.Controls.Add(Me.cmdCreate)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.comDrive)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstLetters)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frM"
        Me.Text = "ALVOLIX Virtual Drive"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lstLetters As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comDrive As System.Windows.Forms.ComboBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdCreate As System.Windows.Forms.Button
    Friend WithEvents cmdRunScript As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tTarget As System.Windows.Forms.TextBox
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents tScript As System.Windows.Forms.TextBox
    Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents q As System.Windows.Forms.Label
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tSc2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class

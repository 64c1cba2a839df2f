<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ICHSCodes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ICHSCodes))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdEdt = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdSav = New System.Windows.Forms.ToolStripButton()
        Me.cmdRev = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdPrvw = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdExt = New System.Windows.Forms.ToolStripButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GridFind = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Find_Now = New System.Windows.Forms.Button()
        Me.FindStr = New System.Windows.Forms.TextBox()
        Me.Cntr = New System.Windows.Forms.Panel()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cancuser = New System.Windows.Forms.TextBox()
        Me.cancdttm = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.updtuser = New System.Windows.Forms.TextBox()
        Me.updtdttm = New System.Windows.Forms.TextBox()
        Me.entruser = New System.Windows.Forms.TextBox()
        Me.entrdttm = New System.Windows.Forms.TextBox()
        Me.Inactive = New System.Windows.Forms.CheckBox()
        Me.inactuser = New System.Windows.Forms.TextBox()
        Me.inactdttm = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.islocked = New System.Windows.Forms.Label()
        Me.isCancel = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.hsdesc = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.hscode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.hsunit = New System.Windows.Forms.TextBox()
        Me.ToolStrip.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.GridFind, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Cntr.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNew, Me.cmdEdt, Me.ToolStripSeparator1, Me.cmdSav, Me.cmdRev, Me.ToolStripSeparator2, Me.cmdPrvw, Me.ToolStripSeparator3, Me.cmdExt})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip.Size = New System.Drawing.Size(1236, 48)
        Me.ToolStrip.TabIndex = 143
        Me.ToolStrip.TabStop = True
        Me.ToolStrip.Text = "ToolStrip"
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(51, 45)
        Me.cmdNew.Tag = "F01-08"
        Me.cmdNew.Text = "&New"
        Me.cmdNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdEdt
        '
        Me.cmdEdt.Image = CType(resources.GetObject("cmdEdt.Image"), System.Drawing.Image)
        Me.cmdEdt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdEdt.Name = "cmdEdt"
        Me.cmdEdt.Size = New System.Drawing.Size(46, 45)
        Me.cmdEdt.Text = "&Edit"
        Me.cmdEdt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 48)
        '
        'cmdSav
        '
        Me.cmdSav.Image = CType(resources.GetObject("cmdSav.Image"), System.Drawing.Image)
        Me.cmdSav.ImageTransparentColor = System.Drawing.Color.Black
        Me.cmdSav.Name = "cmdSav"
        Me.cmdSav.Size = New System.Drawing.Size(53, 45)
        Me.cmdSav.Tag = "F01-04"
        Me.cmdSav.Text = "&Save"
        Me.cmdSav.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdRev
        '
        Me.cmdRev.Image = CType(resources.GetObject("cmdRev.Image"), System.Drawing.Image)
        Me.cmdRev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRev.Name = "cmdRev"
        Me.cmdRev.Size = New System.Drawing.Size(60, 45)
        Me.cmdRev.Tag = "F01-06"
        Me.cmdRev.Text = "&Undo"
        Me.cmdRev.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 48)
        '
        'cmdPrvw
        '
        Me.cmdPrvw.Image = CType(resources.GetObject("cmdPrvw.Image"), System.Drawing.Image)
        Me.cmdPrvw.ImageTransparentColor = System.Drawing.Color.Black
        Me.cmdPrvw.Name = "cmdPrvw"
        Me.cmdPrvw.Size = New System.Drawing.Size(76, 45)
        Me.cmdPrvw.Tag = "F01-08"
        Me.cmdPrvw.Text = "&Preview"
        Me.cmdPrvw.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 48)
        '
        'cmdExt
        '
        Me.cmdExt.Image = CType(resources.GetObject("cmdExt.Image"), System.Drawing.Image)
        Me.cmdExt.ImageTransparentColor = System.Drawing.Color.Black
        Me.cmdExt.Name = "cmdExt"
        Me.cmdExt.Size = New System.Drawing.Size(59, 45)
        Me.cmdExt.Tag = "F01-03"
        Me.cmdExt.Text = "&Close"
        Me.cmdExt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Lavender
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.GridFind)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 48)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(546, 618)
        Me.Panel2.TabIndex = 144
        '
        'GridFind
        '
        Me.GridFind.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridFind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridFind.Location = New System.Drawing.Point(0, 0)
        Me.GridFind.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GridFind.Name = "GridFind"
        Me.GridFind.Size = New System.Drawing.Size(542, 534)
        Me.GridFind.TabIndex = 147
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Lavender
        Me.Panel1.Controls.Add(Me.Find_Now)
        Me.Panel1.Controls.Add(Me.FindStr)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 534)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(542, 80)
        Me.Panel1.TabIndex = 146
        '
        'Find_Now
        '
        Me.Find_Now.Location = New System.Drawing.Point(432, 12)
        Me.Find_Now.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Find_Now.Name = "Find_Now"
        Me.Find_Now.Size = New System.Drawing.Size(96, 35)
        Me.Find_Now.TabIndex = 60
        Me.Find_Now.Text = "Find_Now"
        Me.Find_Now.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Find_Now.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Find_Now.UseVisualStyleBackColor = True
        '
        'FindStr
        '
        Me.FindStr.BackColor = System.Drawing.Color.White
        Me.FindStr.Location = New System.Drawing.Point(15, 14)
        Me.FindStr.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FindStr.Name = "FindStr"
        Me.FindStr.Size = New System.Drawing.Size(406, 26)
        Me.FindStr.TabIndex = 59
        '
        'Cntr
        '
        Me.Cntr.BackColor = System.Drawing.Color.Lavender
        Me.Cntr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Cntr.Controls.Add(Me.TabControl2)
        Me.Cntr.Controls.Add(Me.Panel3)
        Me.Cntr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cntr.Location = New System.Drawing.Point(546, 48)
        Me.Cntr.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Cntr.Name = "Cntr"
        Me.Cntr.Size = New System.Drawing.Size(690, 618)
        Me.Cntr.TabIndex = 145
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 297)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(686, 317)
        Me.TabControl2.TabIndex = 165
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Lavender
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.cancuser)
        Me.TabPage1.Controls.Add(Me.cancdttm)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.updtuser)
        Me.TabPage1.Controls.Add(Me.updtdttm)
        Me.TabPage1.Controls.Add(Me.entruser)
        Me.TabPage1.Controls.Add(Me.entrdttm)
        Me.TabPage1.Controls.Add(Me.Inactive)
        Me.TabPage1.Controls.Add(Me.inactuser)
        Me.TabPage1.Controls.Add(Me.inactdttm)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Size = New System.Drawing.Size(678, 284)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Status"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(27, 183)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(169, 20)
        Me.Label7.TabIndex = 177
        Me.Label7.Text = "Cancelled/Deleted By :"
        '
        'cancuser
        '
        Me.cancuser.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cancuser.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cancuser.BackColor = System.Drawing.Color.White
        Me.cancuser.Enabled = False
        Me.cancuser.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancuser.ForeColor = System.Drawing.Color.Black
        Me.cancuser.Location = New System.Drawing.Point(224, 176)
        Me.cancuser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cancuser.MaxLength = 20
        Me.cancuser.Name = "cancuser"
        Me.cancuser.ReadOnly = True
        Me.cancuser.Size = New System.Drawing.Size(152, 28)
        Me.cancuser.TabIndex = 176
        '
        'cancdttm
        '
        Me.cancdttm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cancdttm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cancdttm.BackColor = System.Drawing.Color.White
        Me.cancdttm.Enabled = False
        Me.cancdttm.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancdttm.ForeColor = System.Drawing.Color.Black
        Me.cancdttm.Location = New System.Drawing.Point(387, 176)
        Me.cancdttm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cancdttm.MaxLength = 20
        Me.cancdttm.Name = "cancdttm"
        Me.cancdttm.ReadOnly = True
        Me.cancdttm.Size = New System.Drawing.Size(202, 28)
        Me.cancdttm.TabIndex = 175
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(27, 144)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(181, 20)
        Me.Label6.TabIndex = 174
        Me.Label6.Text = "Last Entered/Edited By :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(114, 106)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 20)
        Me.Label3.TabIndex = 173
        Me.Label3.Text = "Entered By :"
        '
        'updtuser
        '
        Me.updtuser.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.updtuser.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.updtuser.BackColor = System.Drawing.Color.White
        Me.updtuser.Enabled = False
        Me.updtuser.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updtuser.ForeColor = System.Drawing.Color.Black
        Me.updtuser.Location = New System.Drawing.Point(224, 138)
        Me.updtuser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.updtuser.MaxLength = 20
        Me.updtuser.Name = "updtuser"
        Me.updtuser.ReadOnly = True
        Me.updtuser.Size = New System.Drawing.Size(152, 28)
        Me.updtuser.TabIndex = 172
        '
        'updtdttm
        '
        Me.updtdttm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.updtdttm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.updtdttm.BackColor = System.Drawing.Color.White
        Me.updtdttm.Enabled = False
        Me.updtdttm.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updtdttm.ForeColor = System.Drawing.Color.Black
        Me.updtdttm.Location = New System.Drawing.Point(387, 138)
        Me.updtdttm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.updtdttm.MaxLength = 20
        Me.updtdttm.Name = "updtdttm"
        Me.updtdttm.ReadOnly = True
        Me.updtdttm.Size = New System.Drawing.Size(202, 28)
        Me.updtdttm.TabIndex = 171
        '
        'entruser
        '
        Me.entruser.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.entruser.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.entruser.BackColor = System.Drawing.Color.White
        Me.entruser.Enabled = False
        Me.entruser.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entruser.ForeColor = System.Drawing.Color.Black
        Me.entruser.Location = New System.Drawing.Point(224, 100)
        Me.entruser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.entruser.MaxLength = 20
        Me.entruser.Name = "entruser"
        Me.entruser.ReadOnly = True
        Me.entruser.Size = New System.Drawing.Size(152, 28)
        Me.entruser.TabIndex = 170
        '
        'entrdttm
        '
        Me.entrdttm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.entrdttm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.entrdttm.BackColor = System.Drawing.Color.White
        Me.entrdttm.Enabled = False
        Me.entrdttm.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entrdttm.ForeColor = System.Drawing.Color.Black
        Me.entrdttm.Location = New System.Drawing.Point(387, 100)
        Me.entrdttm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.entrdttm.MaxLength = 20
        Me.entrdttm.Name = "entrdttm"
        Me.entrdttm.ReadOnly = True
        Me.entrdttm.Size = New System.Drawing.Size(202, 28)
        Me.entrdttm.TabIndex = 169
        '
        'Inactive
        '
        Me.Inactive.AutoSize = True
        Me.Inactive.Location = New System.Drawing.Point(118, 69)
        Me.Inactive.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Inactive.Name = "Inactive"
        Me.Inactive.Size = New System.Drawing.Size(90, 24)
        Me.Inactive.TabIndex = 168
        Me.Inactive.Text = "Inactive"
        Me.Inactive.UseVisualStyleBackColor = True
        '
        'inactuser
        '
        Me.inactuser.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.inactuser.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.inactuser.BackColor = System.Drawing.Color.White
        Me.inactuser.Enabled = False
        Me.inactuser.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inactuser.ForeColor = System.Drawing.Color.Black
        Me.inactuser.Location = New System.Drawing.Point(224, 65)
        Me.inactuser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.inactuser.MaxLength = 20
        Me.inactuser.Name = "inactuser"
        Me.inactuser.ReadOnly = True
        Me.inactuser.Size = New System.Drawing.Size(152, 28)
        Me.inactuser.TabIndex = 167
        '
        'inactdttm
        '
        Me.inactdttm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.inactdttm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.inactdttm.BackColor = System.Drawing.Color.White
        Me.inactdttm.Enabled = False
        Me.inactdttm.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inactdttm.ForeColor = System.Drawing.Color.Black
        Me.inactdttm.Location = New System.Drawing.Point(387, 65)
        Me.inactdttm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.inactdttm.MaxLength = 20
        Me.inactdttm.Name = "inactdttm"
        Me.inactdttm.ReadOnly = True
        Me.inactdttm.Size = New System.Drawing.Size(202, 28)
        Me.inactdttm.TabIndex = 166
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Lavender
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.hsunit)
        Me.Panel3.Controls.Add(Me.islocked)
        Me.Panel3.Controls.Add(Me.isCancel)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.hsdesc)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.hscode)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(686, 297)
        Me.Panel3.TabIndex = 149
        '
        'islocked
        '
        Me.islocked.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.islocked.AutoSize = True
        Me.islocked.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.islocked.ForeColor = System.Drawing.Color.Red
        Me.islocked.Location = New System.Drawing.Point(560, 51)
        Me.islocked.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.islocked.Name = "islocked"
        Me.islocked.Size = New System.Drawing.Size(111, 20)
        Me.islocked.TabIndex = 241
        Me.islocked.Text = "* LOCKED *"
        Me.islocked.Visible = False
        '
        'isCancel
        '
        Me.isCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.isCancel.AutoSize = True
        Me.isCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.isCancel.ForeColor = System.Drawing.Color.Red
        Me.isCancel.Location = New System.Drawing.Point(524, 18)
        Me.isCancel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.isCancel.Name = "isCancel"
        Me.isCancel.Size = New System.Drawing.Size(146, 20)
        Me.isCancel.TabIndex = 235
        Me.isCancel.Text = "* CANCELLED *"
        Me.isCancel.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 127)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 20)
        Me.Label5.TabIndex = 170
        Me.Label5.Text = "Description :"
        '
        'hsdesc
        '
        Me.hsdesc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.hsdesc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.hsdesc.BackColor = System.Drawing.Color.White
        Me.hsdesc.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hsdesc.ForeColor = System.Drawing.Color.Black
        Me.hsdesc.Location = New System.Drawing.Point(106, 120)
        Me.hsdesc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.hsdesc.MaxLength = 1000
        Me.hsdesc.Multiline = True
        Me.hsdesc.Name = "hsdesc"
        Me.hsdesc.Size = New System.Drawing.Size(510, 97)
        Me.hsdesc.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(48, 43)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 20)
        Me.Label2.TabIndex = 148
        Me.Label2.Text = "Code :"
        '
        'hscode
        '
        Me.hscode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.hscode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.hscode.BackColor = System.Drawing.Color.White
        Me.hscode.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hscode.ForeColor = System.Drawing.Color.Black
        Me.hscode.Location = New System.Drawing.Point(106, 37)
        Me.hscode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.hscode.MaxLength = 25
        Me.hscode.Name = "hscode"
        Me.hscode.Size = New System.Drawing.Size(184, 28)
        Me.hscode.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(48, 85)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 20)
        Me.Label1.TabIndex = 243
        Me.Label1.Text = "Unit :"
        '
        'hsunit
        '
        Me.hsunit.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.hsunit.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.hsunit.BackColor = System.Drawing.Color.White
        Me.hsunit.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hsunit.ForeColor = System.Drawing.Color.Black
        Me.hsunit.Location = New System.Drawing.Point(106, 79)
        Me.hsunit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.hsunit.MaxLength = 25
        Me.hsunit.Name = "hsunit"
        Me.hsunit.Size = New System.Drawing.Size(184, 28)
        Me.hsunit.TabIndex = 1
        '
        'ICHSCodes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1236, 666)
        Me.Controls.Add(Me.Cntr)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ToolStrip)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "ICHSCodes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.GridFind, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Cntr.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdEdt As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdSav As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdRev As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdExt As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Cntr As System.Windows.Forms.Panel
    Friend WithEvents GridFind As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Find_Now As System.Windows.Forms.Button
    Friend WithEvents FindStr As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents hscode As System.Windows.Forms.TextBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cancuser As System.Windows.Forms.TextBox
    Friend WithEvents cancdttm As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents updtuser As System.Windows.Forms.TextBox
    Friend WithEvents updtdttm As System.Windows.Forms.TextBox
    Friend WithEvents entruser As System.Windows.Forms.TextBox
    Friend WithEvents entrdttm As System.Windows.Forms.TextBox
    Friend WithEvents Inactive As System.Windows.Forms.CheckBox
    Friend WithEvents inactuser As System.Windows.Forms.TextBox
    Friend WithEvents inactdttm As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents hsdesc As System.Windows.Forms.TextBox
    Friend WithEvents isCancel As System.Windows.Forms.Label
    Friend WithEvents islocked As System.Windows.Forms.Label
    Friend WithEvents cmdPrvw As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents hsunit As System.Windows.Forms.TextBox
End Class

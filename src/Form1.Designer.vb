<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DO_160 = New System.Windows.Forms.TextBox()
        Me.DO_80 = New System.Windows.Forms.TextBox()
        Me.DO_40 = New System.Windows.Forms.TextBox()
        Me.DO_20 = New System.Windows.Forms.TextBox()
        Me.DO_10 = New System.Windows.Forms.TextBox()
        Me.DO_5 = New System.Windows.Forms.TextBox()
        Me.AO_160 = New System.Windows.Forms.TextBox()
        Me.AO_80 = New System.Windows.Forms.TextBox()
        Me.AO_40 = New System.Windows.Forms.TextBox()
        Me.AO_20 = New System.Windows.Forms.TextBox()
        Me.AO_10 = New System.Windows.Forms.TextBox()
        Me.AO_5 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DO_RDBK_160 = New System.Windows.Forms.TextBox()
        Me.DO_RDBK_80 = New System.Windows.Forms.TextBox()
        Me.DO_RDBK_40 = New System.Windows.Forms.TextBox()
        Me.DO_RDBK_20 = New System.Windows.Forms.TextBox()
        Me.DO_RDBK_10 = New System.Windows.Forms.TextBox()
        Me.DO_RDBK_5 = New System.Windows.Forms.TextBox()
        Me.AO_RDBK_160 = New System.Windows.Forms.TextBox()
        Me.AO_RDBK_80 = New System.Windows.Forms.TextBox()
        Me.AO_RDBK_40 = New System.Windows.Forms.TextBox()
        Me.AO_RDBK_20 = New System.Windows.Forms.TextBox()
        Me.AO_RDBK_10 = New System.Windows.Forms.TextBox()
        Me.AO_RDBK_5 = New System.Windows.Forms.TextBox()
        Me.DI_160 = New System.Windows.Forms.TextBox()
        Me.DI_80 = New System.Windows.Forms.TextBox()
        Me.DI_40 = New System.Windows.Forms.TextBox()
        Me.DI_20 = New System.Windows.Forms.TextBox()
        Me.DI_10 = New System.Windows.Forms.TextBox()
        Me.DI_5 = New System.Windows.Forms.TextBox()
        Me.AI_160 = New System.Windows.Forms.TextBox()
        Me.AI_80 = New System.Windows.Forms.TextBox()
        Me.AI_40 = New System.Windows.Forms.TextBox()
        Me.AI_20 = New System.Windows.Forms.TextBox()
        Me.AI_10 = New System.Windows.Forms.TextBox()
        Me.AI_5 = New System.Windows.Forms.TextBox()
        Me.TC_160 = New System.Windows.Forms.TextBox()
        Me.TC_80 = New System.Windows.Forms.TextBox()
        Me.TC_40 = New System.Windows.Forms.TextBox()
        Me.TC_20 = New System.Windows.Forms.TextBox()
        Me.TC_10 = New System.Windows.Forms.TextBox()
        Me.TC_5 = New System.Windows.Forms.TextBox()
        Me.RTD_160 = New System.Windows.Forms.TextBox()
        Me.RTD_80 = New System.Windows.Forms.TextBox()
        Me.RTD_40 = New System.Windows.Forms.TextBox()
        Me.RTD_20 = New System.Windows.Forms.TextBox()
        Me.RTD_10 = New System.Windows.Forms.TextBox()
        Me.RTD_5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Baud = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape14 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape13 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView2
        '
        Me.DataGridView2.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView2.ColumnHeadersHeight = 30
        Me.DataGridView2.ColumnHeadersVisible = False
        Me.DataGridView2.Enabled = False
        Me.DataGridView2.GridColor = System.Drawing.SystemColors.Control
        Me.DataGridView2.Location = New System.Drawing.Point(148, 647)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowHeadersWidth = 10
        Me.DataGridView2.RowTemplate.Height = 30
        Me.DataGridView2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView2.Size = New System.Drawing.Size(699, 31)
        Me.DataGridView2.TabIndex = 202
        '
        'DO_160
        '
        Me.DO_160.Location = New System.Drawing.Point(595, 332)
        Me.DO_160.Name = "DO_160"
        Me.DO_160.Size = New System.Drawing.Size(46, 20)
        Me.DO_160.TabIndex = 201
        '
        'DO_80
        '
        Me.DO_80.Location = New System.Drawing.Point(549, 332)
        Me.DO_80.Name = "DO_80"
        Me.DO_80.Size = New System.Drawing.Size(46, 20)
        Me.DO_80.TabIndex = 200
        '
        'DO_40
        '
        Me.DO_40.Location = New System.Drawing.Point(503, 332)
        Me.DO_40.Name = "DO_40"
        Me.DO_40.Size = New System.Drawing.Size(46, 20)
        Me.DO_40.TabIndex = 199
        '
        'DO_20
        '
        Me.DO_20.Location = New System.Drawing.Point(457, 332)
        Me.DO_20.Name = "DO_20"
        Me.DO_20.Size = New System.Drawing.Size(46, 20)
        Me.DO_20.TabIndex = 198
        '
        'DO_10
        '
        Me.DO_10.Location = New System.Drawing.Point(411, 332)
        Me.DO_10.Name = "DO_10"
        Me.DO_10.Size = New System.Drawing.Size(46, 20)
        Me.DO_10.TabIndex = 197
        '
        'DO_5
        '
        Me.DO_5.Enabled = False
        Me.DO_5.Location = New System.Drawing.Point(365, 332)
        Me.DO_5.Name = "DO_5"
        Me.DO_5.Size = New System.Drawing.Size(46, 20)
        Me.DO_5.TabIndex = 196
        '
        'AO_160
        '
        Me.AO_160.Location = New System.Drawing.Point(595, 315)
        Me.AO_160.Name = "AO_160"
        Me.AO_160.Size = New System.Drawing.Size(46, 20)
        Me.AO_160.TabIndex = 195
        '
        'AO_80
        '
        Me.AO_80.Location = New System.Drawing.Point(549, 315)
        Me.AO_80.Name = "AO_80"
        Me.AO_80.Size = New System.Drawing.Size(46, 20)
        Me.AO_80.TabIndex = 194
        '
        'AO_40
        '
        Me.AO_40.Location = New System.Drawing.Point(503, 315)
        Me.AO_40.Name = "AO_40"
        Me.AO_40.Size = New System.Drawing.Size(46, 20)
        Me.AO_40.TabIndex = 193
        '
        'AO_20
        '
        Me.AO_20.Location = New System.Drawing.Point(457, 315)
        Me.AO_20.Name = "AO_20"
        Me.AO_20.Size = New System.Drawing.Size(46, 20)
        Me.AO_20.TabIndex = 192
        '
        'AO_10
        '
        Me.AO_10.Location = New System.Drawing.Point(411, 315)
        Me.AO_10.Name = "AO_10"
        Me.AO_10.Size = New System.Drawing.Size(46, 20)
        Me.AO_10.TabIndex = 191
        '
        'AO_5
        '
        Me.AO_5.Enabled = False
        Me.AO_5.Location = New System.Drawing.Point(365, 315)
        Me.AO_5.Name = "AO_5"
        Me.AO_5.Size = New System.Drawing.Size(46, 20)
        Me.AO_5.TabIndex = 190
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(336, 332)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 13)
        Me.Label8.TabIndex = 189
        Me.Label8.Text = "DO"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(337, 315)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 13)
        Me.Label14.TabIndex = 188
        Me.Label14.Text = "AO"
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersVisible = False
        Me.DataGridView1.Enabled = False
        Me.DataGridView1.GridColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.Location = New System.Drawing.Point(148, 532)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 10
        Me.DataGridView1.RowTemplate.Height = 30
        Me.DataGridView1.RowTemplate.ReadOnly = True
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1.Size = New System.Drawing.Size(699, 31)
        Me.DataGridView1.TabIndex = 187
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(598, 184)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 13)
        Me.Label15.TabIndex = 186
        Me.Label15.Text = "RG160"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(555, 184)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 185
        Me.Label12.Text = "RG80"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(509, 184)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 13)
        Me.Label13.TabIndex = 184
        Me.Label13.Text = "RG40"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(463, 184)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 183
        Me.Label11.Text = "RG20"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(417, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 182
        Me.Label10.Text = "RG10"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(375, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 13)
        Me.Label9.TabIndex = 181
        Me.Label9.Text = "RG5"
        '
        'DO_RDBK_160
        '
        Me.DO_RDBK_160.Location = New System.Drawing.Point(595, 289)
        Me.DO_RDBK_160.Name = "DO_RDBK_160"
        Me.DO_RDBK_160.Size = New System.Drawing.Size(46, 20)
        Me.DO_RDBK_160.TabIndex = 180
        '
        'DO_RDBK_80
        '
        Me.DO_RDBK_80.Location = New System.Drawing.Point(549, 289)
        Me.DO_RDBK_80.Name = "DO_RDBK_80"
        Me.DO_RDBK_80.Size = New System.Drawing.Size(46, 20)
        Me.DO_RDBK_80.TabIndex = 179
        '
        'DO_RDBK_40
        '
        Me.DO_RDBK_40.Location = New System.Drawing.Point(503, 289)
        Me.DO_RDBK_40.Name = "DO_RDBK_40"
        Me.DO_RDBK_40.Size = New System.Drawing.Size(46, 20)
        Me.DO_RDBK_40.TabIndex = 178
        '
        'DO_RDBK_20
        '
        Me.DO_RDBK_20.Location = New System.Drawing.Point(457, 289)
        Me.DO_RDBK_20.Name = "DO_RDBK_20"
        Me.DO_RDBK_20.Size = New System.Drawing.Size(46, 20)
        Me.DO_RDBK_20.TabIndex = 177
        '
        'DO_RDBK_10
        '
        Me.DO_RDBK_10.Location = New System.Drawing.Point(411, 289)
        Me.DO_RDBK_10.Name = "DO_RDBK_10"
        Me.DO_RDBK_10.Size = New System.Drawing.Size(46, 20)
        Me.DO_RDBK_10.TabIndex = 176
        '
        'DO_RDBK_5
        '
        Me.DO_RDBK_5.Enabled = False
        Me.DO_RDBK_5.Location = New System.Drawing.Point(365, 289)
        Me.DO_RDBK_5.Name = "DO_RDBK_5"
        Me.DO_RDBK_5.Size = New System.Drawing.Size(46, 20)
        Me.DO_RDBK_5.TabIndex = 175
        '
        'AO_RDBK_160
        '
        Me.AO_RDBK_160.Location = New System.Drawing.Point(595, 272)
        Me.AO_RDBK_160.Name = "AO_RDBK_160"
        Me.AO_RDBK_160.Size = New System.Drawing.Size(46, 20)
        Me.AO_RDBK_160.TabIndex = 174
        '
        'AO_RDBK_80
        '
        Me.AO_RDBK_80.Location = New System.Drawing.Point(549, 272)
        Me.AO_RDBK_80.Name = "AO_RDBK_80"
        Me.AO_RDBK_80.Size = New System.Drawing.Size(46, 20)
        Me.AO_RDBK_80.TabIndex = 173
        '
        'AO_RDBK_40
        '
        Me.AO_RDBK_40.Location = New System.Drawing.Point(503, 272)
        Me.AO_RDBK_40.Name = "AO_RDBK_40"
        Me.AO_RDBK_40.Size = New System.Drawing.Size(46, 20)
        Me.AO_RDBK_40.TabIndex = 172
        '
        'AO_RDBK_20
        '
        Me.AO_RDBK_20.Location = New System.Drawing.Point(457, 272)
        Me.AO_RDBK_20.Name = "AO_RDBK_20"
        Me.AO_RDBK_20.Size = New System.Drawing.Size(46, 20)
        Me.AO_RDBK_20.TabIndex = 171
        '
        'AO_RDBK_10
        '
        Me.AO_RDBK_10.Location = New System.Drawing.Point(411, 272)
        Me.AO_RDBK_10.Name = "AO_RDBK_10"
        Me.AO_RDBK_10.Size = New System.Drawing.Size(46, 20)
        Me.AO_RDBK_10.TabIndex = 170
        '
        'AO_RDBK_5
        '
        Me.AO_RDBK_5.Enabled = False
        Me.AO_RDBK_5.Location = New System.Drawing.Point(365, 272)
        Me.AO_RDBK_5.Name = "AO_RDBK_5"
        Me.AO_RDBK_5.Size = New System.Drawing.Size(46, 20)
        Me.AO_RDBK_5.TabIndex = 169
        '
        'DI_160
        '
        Me.DI_160.Location = New System.Drawing.Point(595, 253)
        Me.DI_160.Name = "DI_160"
        Me.DI_160.Size = New System.Drawing.Size(46, 20)
        Me.DI_160.TabIndex = 168
        '
        'DI_80
        '
        Me.DI_80.Location = New System.Drawing.Point(549, 253)
        Me.DI_80.Name = "DI_80"
        Me.DI_80.Size = New System.Drawing.Size(46, 20)
        Me.DI_80.TabIndex = 167
        '
        'DI_40
        '
        Me.DI_40.Location = New System.Drawing.Point(503, 253)
        Me.DI_40.Name = "DI_40"
        Me.DI_40.Size = New System.Drawing.Size(46, 20)
        Me.DI_40.TabIndex = 166
        '
        'DI_20
        '
        Me.DI_20.Location = New System.Drawing.Point(457, 253)
        Me.DI_20.Name = "DI_20"
        Me.DI_20.Size = New System.Drawing.Size(46, 20)
        Me.DI_20.TabIndex = 165
        '
        'DI_10
        '
        Me.DI_10.Location = New System.Drawing.Point(411, 253)
        Me.DI_10.Name = "DI_10"
        Me.DI_10.Size = New System.Drawing.Size(46, 20)
        Me.DI_10.TabIndex = 164
        '
        'DI_5
        '
        Me.DI_5.Enabled = False
        Me.DI_5.Location = New System.Drawing.Point(365, 253)
        Me.DI_5.Name = "DI_5"
        Me.DI_5.Size = New System.Drawing.Size(46, 20)
        Me.DI_5.TabIndex = 163
        '
        'AI_160
        '
        Me.AI_160.Location = New System.Drawing.Point(595, 236)
        Me.AI_160.Name = "AI_160"
        Me.AI_160.Size = New System.Drawing.Size(46, 20)
        Me.AI_160.TabIndex = 162
        '
        'AI_80
        '
        Me.AI_80.Location = New System.Drawing.Point(549, 236)
        Me.AI_80.Name = "AI_80"
        Me.AI_80.Size = New System.Drawing.Size(46, 20)
        Me.AI_80.TabIndex = 161
        '
        'AI_40
        '
        Me.AI_40.Location = New System.Drawing.Point(503, 236)
        Me.AI_40.Name = "AI_40"
        Me.AI_40.Size = New System.Drawing.Size(46, 20)
        Me.AI_40.TabIndex = 160
        '
        'AI_20
        '
        Me.AI_20.Location = New System.Drawing.Point(457, 236)
        Me.AI_20.Name = "AI_20"
        Me.AI_20.Size = New System.Drawing.Size(46, 20)
        Me.AI_20.TabIndex = 159
        '
        'AI_10
        '
        Me.AI_10.Location = New System.Drawing.Point(411, 236)
        Me.AI_10.Name = "AI_10"
        Me.AI_10.Size = New System.Drawing.Size(46, 20)
        Me.AI_10.TabIndex = 158
        '
        'AI_5
        '
        Me.AI_5.Enabled = False
        Me.AI_5.Location = New System.Drawing.Point(365, 236)
        Me.AI_5.Name = "AI_5"
        Me.AI_5.Size = New System.Drawing.Size(46, 20)
        Me.AI_5.TabIndex = 157
        '
        'TC_160
        '
        Me.TC_160.Location = New System.Drawing.Point(595, 217)
        Me.TC_160.Name = "TC_160"
        Me.TC_160.Size = New System.Drawing.Size(46, 20)
        Me.TC_160.TabIndex = 156
        '
        'TC_80
        '
        Me.TC_80.Location = New System.Drawing.Point(549, 217)
        Me.TC_80.Name = "TC_80"
        Me.TC_80.Size = New System.Drawing.Size(46, 20)
        Me.TC_80.TabIndex = 155
        '
        'TC_40
        '
        Me.TC_40.Location = New System.Drawing.Point(503, 217)
        Me.TC_40.Name = "TC_40"
        Me.TC_40.Size = New System.Drawing.Size(46, 20)
        Me.TC_40.TabIndex = 154
        '
        'TC_20
        '
        Me.TC_20.Location = New System.Drawing.Point(457, 217)
        Me.TC_20.Name = "TC_20"
        Me.TC_20.Size = New System.Drawing.Size(46, 20)
        Me.TC_20.TabIndex = 153
        '
        'TC_10
        '
        Me.TC_10.Enabled = False
        Me.TC_10.Location = New System.Drawing.Point(411, 217)
        Me.TC_10.Name = "TC_10"
        Me.TC_10.Size = New System.Drawing.Size(46, 20)
        Me.TC_10.TabIndex = 152
        '
        'TC_5
        '
        Me.TC_5.Enabled = False
        Me.TC_5.Location = New System.Drawing.Point(365, 217)
        Me.TC_5.Name = "TC_5"
        Me.TC_5.Size = New System.Drawing.Size(46, 20)
        Me.TC_5.TabIndex = 151
        '
        'RTD_160
        '
        Me.RTD_160.Location = New System.Drawing.Point(595, 200)
        Me.RTD_160.Name = "RTD_160"
        Me.RTD_160.Size = New System.Drawing.Size(46, 20)
        Me.RTD_160.TabIndex = 150
        '
        'RTD_80
        '
        Me.RTD_80.Location = New System.Drawing.Point(549, 200)
        Me.RTD_80.Name = "RTD_80"
        Me.RTD_80.Size = New System.Drawing.Size(46, 20)
        Me.RTD_80.TabIndex = 149
        '
        'RTD_40
        '
        Me.RTD_40.Location = New System.Drawing.Point(503, 200)
        Me.RTD_40.Name = "RTD_40"
        Me.RTD_40.Size = New System.Drawing.Size(46, 20)
        Me.RTD_40.TabIndex = 148
        '
        'RTD_20
        '
        Me.RTD_20.Location = New System.Drawing.Point(457, 200)
        Me.RTD_20.Name = "RTD_20"
        Me.RTD_20.Size = New System.Drawing.Size(46, 20)
        Me.RTD_20.TabIndex = 147
        '
        'RTD_10
        '
        Me.RTD_10.Enabled = False
        Me.RTD_10.Location = New System.Drawing.Point(411, 200)
        Me.RTD_10.Name = "RTD_10"
        Me.RTD_10.Size = New System.Drawing.Size(46, 20)
        Me.RTD_10.TabIndex = 146
        '
        'RTD_5
        '
        Me.RTD_5.Enabled = False
        Me.RTD_5.Location = New System.Drawing.Point(365, 200)
        Me.RTD_5.Name = "RTD_5"
        Me.RTD_5.Size = New System.Drawing.Size(46, 20)
        Me.RTD_5.TabIndex = 145
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(302, 292)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 144
        Me.Label6.Text = "DO_RDBK"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(303, 275)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 143
        Me.Label7.Text = "AO_RDBK"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(343, 256)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 13)
        Me.Label5.TabIndex = 142
        Me.Label5.Text = "DI"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(343, 239)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 13)
        Me.Label4.TabIndex = 141
        Me.Label4.Text = "AI"
        '
        'Baud
        '
        Me.Baud.FormattingEnabled = True
        Me.Baud.Items.AddRange(New Object() {"125", "250", "500", "1000"})
        Me.Baud.Location = New System.Drawing.Point(197, 196)
        Me.Baud.MaxDropDownItems = 4
        Me.Baud.Name = "Baud"
        Me.Baud.Size = New System.Drawing.Size(74, 21)
        Me.Baud.TabIndex = 140
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(197, 180)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 138
        Me.Label3.Text = "Baud Rate"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(338, 220)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 137
        Me.Label2.Text = "TC"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(330, 203)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 136
        Me.Label1.Text = "RTD"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(799, 503)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 13)
        Me.Label16.TabIndex = 203
        Me.Label16.Text = "1 mS"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape14, Me.LineShape8, Me.LineShape13, Me.LineShape12, Me.LineShape11, Me.LineShape10, Me.LineShape9, Me.LineShape7, Me.LineShape6, Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(985, 879)
        Me.ShapeContainer1.TabIndex = 204
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape14
        '
        Me.LineShape14.Enabled = False
        Me.LineShape14.Name = "LineShape14"
        Me.LineShape14.X1 = 584
        Me.LineShape14.X2 = 584
        Me.LineShape14.Y1 = 631
        Me.LineShape14.Y2 = 646
        '
        'LineShape8
        '
        Me.LineShape8.Enabled = False
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 410
        Me.LineShape8.X2 = 410
        Me.LineShape8.Y1 = 516
        Me.LineShape8.Y2 = 531
        '
        'LineShape13
        '
        Me.LineShape13.BorderWidth = 3
        Me.LineShape13.Enabled = False
        Me.LineShape13.Name = "LineShape13"
        Me.LineShape13.X1 = 146
        Me.LineShape13.X2 = 146
        Me.LineShape13.Y1 = 630
        Me.LineShape13.Y2 = 677
        '
        'LineShape12
        '
        Me.LineShape12.Enabled = False
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.X1 = 846
        Me.LineShape12.X2 = 846
        Me.LineShape12.Y1 = 631
        Me.LineShape12.Y2 = 646
        '
        'LineShape11
        '
        Me.LineShape11.Enabled = False
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.X1 = 497
        Me.LineShape11.X2 = 497
        Me.LineShape11.Y1 = 631
        Me.LineShape11.Y2 = 646
        '
        'LineShape10
        '
        Me.LineShape10.Enabled = False
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 323
        Me.LineShape10.X2 = 323
        Me.LineShape10.Y1 = 631
        Me.LineShape10.Y2 = 646
        '
        'LineShape9
        '
        Me.LineShape9.Enabled = False
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 192
        Me.LineShape9.X2 = 192
        Me.LineShape9.Y1 = 631
        Me.LineShape9.Y2 = 646
        '
        'LineShape7
        '
        Me.LineShape7.Enabled = False
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 235
        Me.LineShape7.X2 = 235
        Me.LineShape7.Y1 = 631
        Me.LineShape7.Y2 = 646
        '
        'LineShape6
        '
        Me.LineShape6.Enabled = False
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 148
        Me.LineShape6.X2 = 148
        Me.LineShape6.Y1 = 516
        Me.LineShape6.Y2 = 531
        '
        'LineShape5
        '
        Me.LineShape5.Enabled = False
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 497
        Me.LineShape5.X2 = 497
        Me.LineShape5.Y1 = 516
        Me.LineShape5.Y2 = 531
        '
        'LineShape4
        '
        Me.LineShape4.BorderWidth = 3
        Me.LineShape4.Enabled = False
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 848
        Me.LineShape4.X2 = 848
        Me.LineShape4.Y1 = 515
        Me.LineShape4.Y2 = 562
        '
        'LineShape3
        '
        Me.LineShape3.Enabled = False
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 672
        Me.LineShape3.X2 = 672
        Me.LineShape3.Y1 = 516
        Me.LineShape3.Y2 = 531
        '
        'LineShape2
        '
        Me.LineShape2.Enabled = False
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 759
        Me.LineShape2.X2 = 759
        Me.LineShape2.Y1 = 516
        Me.LineShape2.Y2 = 531
        '
        'LineShape1
        '
        Me.LineShape1.Enabled = False
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 802
        Me.LineShape1.X2 = 802
        Me.LineShape1.Y1 = 516
        Me.LineShape1.Y2 = 531
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(756, 503)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(31, 13)
        Me.Label17.TabIndex = 205
        Me.Label17.Text = "2 mS"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(669, 503)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 13)
        Me.Label18.TabIndex = 206
        Me.Label18.Text = "4 mS"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(843, 503)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 13)
        Me.Label19.TabIndex = 207
        Me.Label19.Text = "Major Tick"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(494, 503)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 13)
        Me.Label20.TabIndex = 208
        Me.Label20.Text = "8 mS"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(143, 503)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 13)
        Me.Label21.TabIndex = 209
        Me.Label21.Text = "16 mS"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.Location = New System.Drawing.Point(148, 722)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(210, 110)
        Me.ListView1.TabIndex = 210
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.DarkKhaki
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(595, 358)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(46, 20)
        Me.TextBox1.TabIndex = 216
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.SandyBrown
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(549, 358)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(46, 20)
        Me.TextBox2.TabIndex = 215
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.MediumPurple
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(503, 358)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(46, 20)
        Me.TextBox3.TabIndex = 214
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(457, 358)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(46, 20)
        Me.TextBox4.TabIndex = 213
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.Cyan
        Me.TextBox5.Enabled = False
        Me.TextBox5.Location = New System.Drawing.Point(411, 358)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(46, 20)
        Me.TextBox5.TabIndex = 212
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.LimeGreen
        Me.TextBox6.Enabled = False
        Me.TextBox6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox6.Location = New System.Drawing.Point(365, 358)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(46, 20)
        Me.TextBox6.TabIndex = 211
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(157, 706)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(191, 13)
        Me.Label22.TabIndex = 217
        Me.Label22.Text = "Input Messages That Did Not Fit"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(663, 706)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(200, 13)
        Me.Label23.TabIndex = 219
        Me.Label23.Text = "Output Messages That Did Not Fit"
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListView2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView2.Location = New System.Drawing.Point(659, 722)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(210, 110)
        Me.ListView2.TabIndex = 218
        Me.ListView2.UseCompatibleStateImageBehavior = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Maroon
        Me.Label24.Location = New System.Drawing.Point(446, 151)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(103, 20)
        Me.Label24.TabIndex = 220
        Me.Label24.Text = "Rate Group"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Maroon
        Me.Label25.Location = New System.Drawing.Point(193, 250)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(124, 20)
        Me.Label25.TabIndex = 221
        Me.Label25.Text = "Message Type"
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipTitle = "sdf"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Maroon
        Me.Label26.Location = New System.Drawing.Point(442, 473)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(137, 20)
        Me.Label26.TabIndex = 222
        Me.Label26.Text = "Input Messages"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Maroon
        Me.Label27.Location = New System.Drawing.Point(299, 94)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(405, 36)
        Me.Label27.TabIndex = 223
        Me.Label27.Text = "Network Configuration Tool"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Maroon
        Me.Label28.Location = New System.Drawing.Point(429, 584)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.TabIndex = 224
        Me.Label28.Text = "Output Messages"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(92, 615)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(57, 13)
        Me.Label29.TabIndex = 225
        Me.Label29.Text = "Major Tick"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(162, 615)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(31, 13)
        Me.Label30.TabIndex = 226
        Me.Label30.Text = "1 mS"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(205, 615)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(31, 13)
        Me.Label31.TabIndex = 227
        Me.Label31.Text = "2 mS"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(293, 615)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(31, 13)
        Me.Label32.TabIndex = 228
        Me.Label32.Text = "4 mS"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(467, 615)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(31, 13)
        Me.Label33.TabIndex = 229
        Me.Label33.Text = "8 mS"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(810, 615)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(37, 13)
        Me.Label34.TabIndex = 230
        Me.Label34.Text = "16 mS"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(985, 24)
        Me.MenuStrip1.TabIndex = 231
        Me.MenuStrip1.Text = "Help"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(140, 22)
        Me.ToolStripMenuItem1.Text = "RTCNet Help"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(140, 22)
        Me.ToolStripMenuItem2.Text = "About"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(647, 202)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(118, 13)
        Me.Label35.TabIndex = 232
        Me.Label35.Text = "2 messages per module"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(647, 220)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(118, 13)
        Me.Label36.TabIndex = 233
        Me.Label36.Text = "2 messages per module"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(647, 238)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(118, 13)
        Me.Label37.TabIndex = 234
        Me.Label37.Text = "2 messages per module"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(647, 256)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(113, 13)
        Me.Label38.TabIndex = 235
        Me.Label38.Text = "1 message per module"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(647, 274)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(113, 13)
        Me.Label39.TabIndex = 236
        Me.Label39.Text = "1 message per module"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(647, 318)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(113, 13)
        Me.Label40.TabIndex = 237
        Me.Label40.Text = "1 message per module"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(647, 336)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(113, 13)
        Me.Label41.TabIndex = 238
        Me.Label41.Text = "1 message per module"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(647, 292)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(113, 13)
        Me.Label42.TabIndex = 239
        Me.Label42.Text = "1 message per module"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(407, 503)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(37, 13)
        Me.Label43.TabIndex = 240
        Me.Label43.Text = "10 mS"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(548, 615)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(37, 13)
        Me.Label44.TabIndex = 241
        Me.Label44.Text = "10 mS"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 40.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Location = New System.Drawing.Point(393, 740)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(227, 63)
        Me.Label45.TabIndex = 242
        Me.Label45.Text = "ERROR"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Red
        Me.Label46.Location = New System.Drawing.Point(383, 807)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(240, 25)
        Me.Label46.TabIndex = 243
        Me.Label46.Text = "4 message gap violated"
        Me.ToolTip2.SetToolTip(Me.Label46, "There must be a gap of 4 messages between " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the last mess" & _
                "age sent on the last tick and the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "first message sent on this t" & _
                "ick. ")
        Me.ToolTip2.Tag = "fgh"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(14, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(179, 103)
        Me.PictureBox1.TabIndex = 244
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.ErrorImage = Nothing
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(736, 37)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(237, 44)
        Me.PictureBox2.TabIndex = 245
        Me.PictureBox2.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(985, 879)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.DO_160)
        Me.Controls.Add(Me.DO_80)
        Me.Controls.Add(Me.DO_40)
        Me.Controls.Add(Me.DO_20)
        Me.Controls.Add(Me.DO_10)
        Me.Controls.Add(Me.DO_5)
        Me.Controls.Add(Me.AO_160)
        Me.Controls.Add(Me.AO_80)
        Me.Controls.Add(Me.AO_40)
        Me.Controls.Add(Me.AO_20)
        Me.Controls.Add(Me.AO_10)
        Me.Controls.Add(Me.AO_5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.DO_RDBK_160)
        Me.Controls.Add(Me.DO_RDBK_80)
        Me.Controls.Add(Me.DO_RDBK_40)
        Me.Controls.Add(Me.DO_RDBK_20)
        Me.Controls.Add(Me.DO_RDBK_10)
        Me.Controls.Add(Me.DO_RDBK_5)
        Me.Controls.Add(Me.AO_RDBK_160)
        Me.Controls.Add(Me.AO_RDBK_80)
        Me.Controls.Add(Me.AO_RDBK_40)
        Me.Controls.Add(Me.AO_RDBK_20)
        Me.Controls.Add(Me.AO_RDBK_10)
        Me.Controls.Add(Me.AO_RDBK_5)
        Me.Controls.Add(Me.DI_160)
        Me.Controls.Add(Me.DI_80)
        Me.Controls.Add(Me.DI_40)
        Me.Controls.Add(Me.DI_20)
        Me.Controls.Add(Me.DI_10)
        Me.Controls.Add(Me.DI_5)
        Me.Controls.Add(Me.AI_160)
        Me.Controls.Add(Me.AI_80)
        Me.Controls.Add(Me.AI_40)
        Me.Controls.Add(Me.AI_20)
        Me.Controls.Add(Me.AI_10)
        Me.Controls.Add(Me.AI_5)
        Me.Controls.Add(Me.TC_160)
        Me.Controls.Add(Me.TC_80)
        Me.Controls.Add(Me.TC_40)
        Me.Controls.Add(Me.TC_20)
        Me.Controls.Add(Me.TC_10)
        Me.Controls.Add(Me.TC_5)
        Me.Controls.Add(Me.RTD_160)
        Me.Controls.Add(Me.RTD_80)
        Me.Controls.Add(Me.RTD_40)
        Me.Controls.Add(Me.RTD_20)
        Me.Controls.Add(Me.RTD_10)
        Me.Controls.Add(Me.RTD_5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Baud)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.HelpButton = True
        Me.HelpProvider1.SetHelpKeyword(Me, "")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Find)
        Me.HelpProvider1.SetHelpString(Me, "")
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "RTC Net Network Configuration Tool v3"
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

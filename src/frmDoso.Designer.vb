<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDoso
    Inherits System.Windows.Forms.Form

    'フォームがデータを破棄するために dispose をオーバーライドします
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDoso))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TextPKana = New System.Windows.Forms.TextBox()
        Me.TextPname = New System.Windows.Forms.TextBox()
        Me.TextTell = New System.Windows.Forms.TextBox()
        Me.TextAd2 = New System.Windows.Forms.TextBox()
        Me.TextAd1 = New System.Windows.Forms.TextBox()
        Me.TextZip = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextKeitai = New System.Windows.Forms.TextBox()
        Me.TextBunrui = New System.Windows.Forms.TextBox()
        Me.TextGakka = New System.Windows.Forms.TextBox()
        Me.TextGakubu = New System.Windows.Forms.TextBox()
        Me.TextSinro = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LabelGrad = New System.Windows.Forms.Label()
        Me.LabelInto = New System.Windows.Forms.Label()
        Me.LabelHAV = New System.Windows.Forms.Label()
        Me.LabelGradNo = New System.Windows.Forms.Label()
        Me.LabelGradDate = New System.Windows.Forms.Label()
        Me.LabelInDate = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TokkatsuGrid = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ListData = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelToshi = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LabelKana = New System.Windows.Forms.Label()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.LabelSex = New System.Windows.Forms.Label()
        Me.LabelBirth = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblBirth = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LabelChugaku = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.TokkatsuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ListBox1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.StatusStrip1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(697, 408)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.ToolStrip1, 2)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.ToolStripButton5, Me.ToolStripSeparator2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripSeparator3, Me.ToolStripButton6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(697, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(75, 22)
        Me.ToolStripButton1.Text = "環境設定"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(79, 22)
        Me.ToolStripButton2.Text = "データ取込"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(81, 22)
        Me.ToolStripButton5.Text = "調査書pdf"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripButton3.Text = "検索"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripButton4.Text = "集計"
        Me.ToolStripButton4.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripButton6.Text = "バージョン情報"
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(3, 91)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(134, 294)
        Me.ListBox1.TabIndex = 3
        '
        'StatusStrip1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.StatusStrip1, 2)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 388)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(697, 20)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(50, 15)
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.ToolTipText = "リスト内の人数"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(50, 15)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.ToolTipText = "登録されている人数"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(135, 15)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(134, 57)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "生徒"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(5, 35)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(129, 20)
        Me.ComboBox2.TabIndex = 2
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ComboBox1.Location = New System.Drawing.Point(5, 15)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(129, 20)
        Me.ComboBox1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(140, 88)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(557, 300)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TextPKana)
        Me.TabPage1.Controls.Add(Me.TextPname)
        Me.TabPage1.Controls.Add(Me.TextTell)
        Me.TabPage1.Controls.Add(Me.TextAd2)
        Me.TabPage1.Controls.Add(Me.TextAd1)
        Me.TabPage1.Controls.Add(Me.TextZip)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.TextKeitai)
        Me.TabPage1.Controls.Add(Me.TextBunrui)
        Me.TabPage1.Controls.Add(Me.TextGakka)
        Me.TabPage1.Controls.Add(Me.TextGakubu)
        Me.TabPage1.Controls.Add(Me.TextSinro)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.LabelGrad)
        Me.TabPage1.Controls.Add(Me.LabelInto)
        Me.TabPage1.Controls.Add(Me.LabelHAV)
        Me.TabPage1.Controls.Add(Me.LabelGradNo)
        Me.TabPage1.Controls.Add(Me.LabelGradDate)
        Me.TabPage1.Controls.Add(Me.LabelInDate)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(549, 274)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "学籍"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TextPKana
        '
        Me.TextPKana.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextPKana.Location = New System.Drawing.Point(202, 236)
        Me.TextPKana.Name = "TextPKana"
        Me.TextPKana.Size = New System.Drawing.Size(112, 19)
        Me.TextPKana.TabIndex = 79
        '
        'TextPname
        '
        Me.TextPname.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextPname.Location = New System.Drawing.Point(84, 236)
        Me.TextPname.Name = "TextPname"
        Me.TextPname.Size = New System.Drawing.Size(112, 19)
        Me.TextPname.TabIndex = 79
        '
        'TextTell
        '
        Me.TextTell.Location = New System.Drawing.Point(84, 211)
        Me.TextTell.Name = "TextTell"
        Me.TextTell.Size = New System.Drawing.Size(112, 19)
        Me.TextTell.TabIndex = 79
        '
        'TextAd2
        '
        Me.TextAd2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextAd2.Location = New System.Drawing.Point(84, 191)
        Me.TextAd2.Name = "TextAd2"
        Me.TextAd2.Size = New System.Drawing.Size(223, 19)
        Me.TextAd2.TabIndex = 79
        '
        'TextAd1
        '
        Me.TextAd1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextAd1.Location = New System.Drawing.Point(84, 173)
        Me.TextAd1.Name = "TextAd1"
        Me.TextAd1.Size = New System.Drawing.Size(223, 19)
        Me.TextAd1.TabIndex = 79
        '
        'TextZip
        '
        Me.TextZip.Location = New System.Drawing.Point(84, 153)
        Me.TextZip.Name = "TextZip"
        Me.TextZip.Size = New System.Drawing.Size(75, 19)
        Me.TextZip.TabIndex = 79
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(363, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(163, 216)
        Me.PictureBox1.TabIndex = 72
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(363, 237)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 25)
        Me.Button1.TabIndex = 78
        Me.Button1.Text = "変更"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextKeitai
        '
        Me.TextKeitai.Location = New System.Drawing.Point(308, 53)
        Me.TextKeitai.MaxLength = 1
        Me.TextKeitai.Name = "TextKeitai"
        Me.TextKeitai.Size = New System.Drawing.Size(17, 19)
        Me.TextKeitai.TabIndex = 77
        '
        'TextBunrui
        '
        Me.TextBunrui.Location = New System.Drawing.Point(84, 53)
        Me.TextBunrui.MaxLength = 1
        Me.TextBunrui.Name = "TextBunrui"
        Me.TextBunrui.Size = New System.Drawing.Size(17, 19)
        Me.TextBunrui.TabIndex = 77
        '
        'TextGakka
        '
        Me.TextGakka.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextGakka.Location = New System.Drawing.Point(183, 76)
        Me.TextGakka.Name = "TextGakka"
        Me.TextGakka.Size = New System.Drawing.Size(142, 19)
        Me.TextGakka.TabIndex = 76
        '
        'TextGakubu
        '
        Me.TextGakubu.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextGakubu.Location = New System.Drawing.Point(84, 76)
        Me.TextGakubu.Name = "TextGakubu"
        Me.TextGakubu.Size = New System.Drawing.Size(92, 19)
        Me.TextGakubu.TabIndex = 76
        '
        'TextSinro
        '
        Me.TextSinro.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextSinro.Location = New System.Drawing.Point(100, 53)
        Me.TextSinro.Name = "TextSinro"
        Me.TextSinro.Size = New System.Drawing.Size(207, 19)
        Me.TextSinro.TabIndex = 76
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(0, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(83, 12)
        Me.Label21.TabIndex = 75
        Me.Label21.Text = "入学・転編入学"
        '
        'LabelGrad
        '
        Me.LabelGrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelGrad.Location = New System.Drawing.Point(202, 31)
        Me.LabelGrad.Name = "LabelGrad"
        Me.LabelGrad.Size = New System.Drawing.Size(73, 18)
        Me.LabelGrad.TabIndex = 74
        Me.LabelGrad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelInto
        '
        Me.LabelInto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelInto.Location = New System.Drawing.Point(202, 11)
        Me.LabelInto.Name = "LabelInto"
        Me.LabelInto.Size = New System.Drawing.Size(73, 18)
        Me.LabelInto.TabIndex = 74
        Me.LabelInto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelHAV
        '
        Me.LabelHAV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelHAV.Location = New System.Drawing.Point(84, 125)
        Me.LabelHAV.Name = "LabelHAV"
        Me.LabelHAV.Size = New System.Drawing.Size(56, 18)
        Me.LabelHAV.TabIndex = 74
        Me.LabelHAV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGradNo
        '
        Me.LabelGradNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelGradNo.Location = New System.Drawing.Point(84, 103)
        Me.LabelGradNo.Name = "LabelGradNo"
        Me.LabelGradNo.Size = New System.Drawing.Size(73, 18)
        Me.LabelGradNo.TabIndex = 74
        Me.LabelGradNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGradDate
        '
        Me.LabelGradDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelGradDate.Location = New System.Drawing.Point(84, 31)
        Me.LabelGradDate.Name = "LabelGradDate"
        Me.LabelGradDate.Size = New System.Drawing.Size(112, 18)
        Me.LabelGradDate.TabIndex = 74
        Me.LabelGradDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelInDate
        '
        Me.LabelInDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelInDate.Location = New System.Drawing.Point(84, 12)
        Me.LabelInDate.Name = "LabelInDate"
        Me.LabelInDate.Size = New System.Drawing.Size(112, 18)
        Me.LabelInDate.TabIndex = 74
        Me.LabelInDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(53, 194)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(29, 12)
        Me.Label41.TabIndex = 71
        Me.Label41.Text = "番地"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "進路先"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(29, 214)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(53, 12)
        Me.Label29.TabIndex = 65
        Me.Label29.Text = "電話番号"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(28, 157)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 12)
        Me.Label28.TabIndex = 62
        Me.Label28.Text = "郵便番号"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "評定平均値"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "卒業生番号"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(53, 34)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 12)
        Me.Label27.TabIndex = 60
        Me.Label27.Text = "卒業"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(53, 176)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 56
        Me.Label25.Text = "住所"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(36, 239)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "保護者"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TokkatsuGrid)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(549, 274)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "特別活動"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TokkatsuGrid
        '
        Me.TokkatsuGrid.AllowUserToAddRows = False
        Me.TokkatsuGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TokkatsuGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        Me.TokkatsuGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TokkatsuGrid.Location = New System.Drawing.Point(3, 3)
        Me.TokkatsuGrid.Name = "TokkatsuGrid"
        Me.TokkatsuGrid.RowHeadersVisible = False
        Me.TokkatsuGrid.RowTemplate.Height = 21
        Me.TokkatsuGrid.Size = New System.Drawing.Size(543, 268)
        Me.TokkatsuGrid.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "項目"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column2.HeaderText = "１年"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 130
        '
        'Column3
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column3.HeaderText = "２年"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 130
        '
        'Column4
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column4.HeaderText = "３年"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 130
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(549, 274)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "オプション"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ListData, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ListBox2, 1, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(543, 268)
        Me.TableLayoutPanel2.TabIndex = 5
        '
        'ListData
        '
        Me.ListData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListData.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListData.FormattingEnabled = True
        Me.ListData.ItemHeight = 12
        Me.ListData.Location = New System.Drawing.Point(3, 28)
        Me.ListData.Name = "ListData"
        Me.ListData.Size = New System.Drawing.Size(265, 237)
        Me.ListData.Sorted = True
        Me.ListData.TabIndex = 1
        '
        'ListBox2
        '
        Me.ListBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 12
        Me.ListBox2.Location = New System.Drawing.Point(274, 28)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(266, 237)
        Me.ListBox2.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.LabelToshi)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.LabelKana)
        Me.GroupBox2.Controls.Add(Me.LabelName)
        Me.GroupBox2.Controls.Add(Me.LabelSex)
        Me.GroupBox2.Controls.Add(Me.LabelBirth)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.LblBirth)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.LabelChugaku)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(140, 29)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(557, 59)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "回生"
        '
        'LabelToshi
        '
        Me.LabelToshi.AutoSize = True
        Me.LabelToshi.Location = New System.Drawing.Point(365, 23)
        Me.LabelToshi.Name = "LabelToshi"
        Me.LabelToshi.Size = New System.Drawing.Size(13, 12)
        Me.LabelToshi.TabIndex = 75
        Me.LabelToshi.Text = "  "
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 28)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 55
        Me.Label24.Text = "氏名"
        '
        'LabelKana
        '
        Me.LabelKana.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelKana.Location = New System.Drawing.Point(47, 19)
        Me.LabelKana.Name = "LabelKana"
        Me.LabelKana.Size = New System.Drawing.Size(112, 15)
        Me.LabelKana.TabIndex = 74
        Me.LabelKana.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelName
        '
        Me.LabelName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelName.Location = New System.Drawing.Point(47, 32)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(112, 18)
        Me.LabelName.TabIndex = 74
        Me.LabelName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSex
        '
        Me.LabelSex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSex.Location = New System.Drawing.Point(165, 24)
        Me.LabelSex.Name = "LabelSex"
        Me.LabelSex.Size = New System.Drawing.Size(27, 18)
        Me.LabelSex.TabIndex = 74
        Me.LabelSex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelBirth
        '
        Me.LabelBirth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelBirth.Location = New System.Drawing.Point(271, 22)
        Me.LabelBirth.Name = "LabelBirth"
        Me.LabelBirth.Size = New System.Drawing.Size(89, 16)
        Me.LabelBirth.TabIndex = 74
        Me.LabelBirth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(216, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "生年月日"
        '
        'LblBirth
        '
        Me.LblBirth.AutoSize = True
        Me.LblBirth.Location = New System.Drawing.Point(270, 40)
        Me.LblBirth.Name = "LblBirth"
        Me.LblBirth.Size = New System.Drawing.Size(81, 12)
        Me.LblBirth.TabIndex = 48
        Me.LblBirth.Text = "（                ）"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(426, 25)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "出身中学"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelChugaku
        '
        Me.LabelChugaku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelChugaku.Location = New System.Drawing.Point(481, 22)
        Me.LabelChugaku.Name = "LabelChugaku"
        Me.LabelChugaku.Size = New System.Drawing.Size(59, 18)
        Me.LabelChugaku.TabIndex = 74
        Me.LabelChugaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "printer.png")
        Me.ImageList1.Images.SetKeyName(1, "search.bmp")
        Me.ImageList1.Images.SetKeyName(2, "table_multiple.png")
        Me.ImageList1.Images.SetKeyName(3, "Sum.gif")
        Me.ImageList1.Images.SetKeyName(4, "chart_bar.png")
        Me.ImageList1.Images.SetKeyName(5, "folder_table.png")
        Me.ImageList1.Images.SetKeyName(6, "New document.bmp")
        Me.ImageList1.Images.SetKeyName(7, "arrow_rotate_clockwise.png")
        Me.ImageList1.Images.SetKeyName(8, "application_side_list.png")
        Me.ImageList1.Images.SetKeyName(9, "text_list_numbers.png")
        Me.ImageList1.Images.SetKeyName(10, "database_save.png")
        Me.ImageList1.Images.SetKeyName(11, "application_cascade.png")
        Me.ImageList1.Images.SetKeyName(12, "tick.png")
        Me.ImageList1.Images.SetKeyName(13, "accept.png")
        Me.ImageList1.Images.SetKeyName(14, "wrench.png")
        Me.ImageList1.Images.SetKeyName(15, "folder_delete.png")
        Me.ImageList1.Images.SetKeyName(16, "Text preview.gif")
        Me.ImageList1.Images.SetKeyName(17, "information.png")
        Me.ImageList1.Images.SetKeyName(18, "book_open.png")
        Me.ImageList1.Images.SetKeyName(19, "vcard.png")
        Me.ImageList1.Images.SetKeyName(20, "table_add.png")
        Me.ImageList1.Images.SetKeyName(21, "Help.bmp")
        Me.ImageList1.Images.SetKeyName(22, "arrow_right.png")
        Me.ImageList1.Images.SetKeyName(23, "arrow_left.png")
        Me.ImageList1.Images.SetKeyName(24, "users.ico")
        '
        'frmDoso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(697, 408)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDoso"
        Me.Text = "同窓生処理"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.TokkatsuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ListData As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LblBirth As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LabelGrad As System.Windows.Forms.Label
    Friend WithEvents LabelInto As System.Windows.Forms.Label
    Friend WithEvents LabelGradNo As System.Windows.Forms.Label
    Friend WithEvents LabelChugaku As System.Windows.Forms.Label
    Friend WithEvents LabelBirth As System.Windows.Forms.Label
    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents LabelGradDate As System.Windows.Forms.Label
    Friend WithEvents LabelInDate As System.Windows.Forms.Label
    Friend WithEvents LabelKana As System.Windows.Forms.Label
    Friend WithEvents LabelSex As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TokkatsuGrid As System.Windows.Forms.DataGridView
    Friend WithEvents LabelHAV As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextSinro As System.Windows.Forms.TextBox
    Friend WithEvents TextKeitai As System.Windows.Forms.TextBox
    Friend WithEvents TextBunrui As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextPKana As System.Windows.Forms.TextBox
    Friend WithEvents TextPname As System.Windows.Forms.TextBox
    Friend WithEvents TextTell As System.Windows.Forms.TextBox
    Friend WithEvents TextAd2 As System.Windows.Forms.TextBox
    Friend WithEvents TextAd1 As System.Windows.Forms.TextBox
    Friend WithEvents TextZip As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LabelToshi As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextGakka As System.Windows.Forms.TextBox
    Friend WithEvents TextGakubu As System.Windows.Forms.TextBox

End Class

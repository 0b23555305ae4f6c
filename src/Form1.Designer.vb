Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox36 = New System.Windows.Forms.PictureBox()
        Me.PictureBox37 = New System.Windows.Forms.PictureBox()
        Me.PictureBox38 = New System.Windows.Forms.PictureBox()
        Me.PictureBox39 = New System.Windows.Forms.PictureBox()
        Me.PictureBox40 = New System.Windows.Forms.PictureBox()
        Me.PictureBox41 = New System.Windows.Forms.PictureBox()
        Me.PictureBox42 = New System.Windows.Forms.PictureBox()
        Me.PictureBox43 = New System.Windows.Forms.PictureBox()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.HScrollBar2 = New System.Windows.Forms.HScrollBar()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.PictureBox57 = New System.Windows.Forms.PictureBox()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.コピーCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.貼り付けVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.戻るZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.進むYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.全選択AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.全削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.左寄せToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.中央寄せToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.右寄せToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.描画ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.PictureBox34 = New System.Windows.Forms.PictureBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.ComboBox27 = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.PictureBox35 = New System.Windows.Forms.PictureBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.HScrollBar5 = New System.Windows.Forms.HScrollBar()
        Me.ComboBox33 = New System.Windows.Forms.ComboBox()
        Me.ComboBox32 = New System.Windows.Forms.ComboBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.ComboBox31 = New System.Windows.Forms.ComboBox()
        Me.ComboBox30 = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.ComboBox29 = New System.Windows.Forms.ComboBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.HScrollBar4 = New System.Windows.Forms.HScrollBar()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.HScrollBar3 = New System.Windows.Forms.HScrollBar()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PictureBox45 = New System.Windows.Forms.PictureBox()
        Me.PictureBox44 = New System.Windows.Forms.PictureBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.PictureBox47 = New System.Windows.Forms.PictureBox()
        Me.PictureBox48 = New System.Windows.Forms.PictureBox()
        Me.PictureBox49 = New System.Windows.Forms.PictureBox()
        Me.PictureBox50 = New System.Windows.Forms.PictureBox()
        Me.PictureBox51 = New System.Windows.Forms.PictureBox()
        Me.PictureBox46 = New System.Windows.Forms.PictureBox()
        Me.PictureBox52 = New System.Windows.Forms.PictureBox()
        Me.PictureBox53 = New System.Windows.Forms.PictureBox()
        Me.PictureBox54 = New System.Windows.Forms.PictureBox()
        Me.PictureBox55 = New System.Windows.Forms.PictureBox()
        Me.PictureBox56 = New System.Windows.Forms.PictureBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.PictureBox58 = New System.Windows.Forms.PictureBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox58, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        'Label1
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(2, 270)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "　　装飾１"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        'ComboBox1
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"縁取り", "縁取り (半透明50%)", "縁取り (半透明70%)", "縁取り (半透明90%)", "縁取り (半透明98%)", "影つけ", "影つけ (半透明50%)", "影つけ (半透明70%)", "影つけ (半透明90%)", "ぼかし", "なし"})
        Me.ComboBox1.Location = New System.Drawing.Point(75, 270)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox1.TabIndex = 5
        Me.ComboBox1.TabStop = False
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.Location = New System.Drawing.Point(34, 300)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "色"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Silver
        Me.Label11.Location = New System.Drawing.Point(92, 301)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 12)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "サイズ"
        'Button1
        Me.Button1.Location = New System.Drawing.Point(57, 299)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(29, 23)
        Me.Button1.TabIndex = 16
        Me.Button1.TabStop = False
        Me.Button1.UseVisualStyleBackColor = True
        'TextBox1
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox1.Location = New System.Drawing.Point(132, 299)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(40, 23)
        Me.TextBox1.TabIndex = 21
        Me.TextBox1.Text = "5"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox2
        Me.TextBox2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2.Location = New System.Drawing.Point(368, 299)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(40, 23)
        Me.TextBox2.TabIndex = 27
        Me.TextBox2.Text = "5"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Button2
        Me.Button2.Location = New System.Drawing.Point(293, 299)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(29, 23)
        Me.Button2.TabIndex = 26
        Me.Button2.TabStop = False
        Me.Button2.UseVisualStyleBackColor = True
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Silver
        Me.Label2.Location = New System.Drawing.Point(328, 301)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 12)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "サイズ"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Silver
        Me.Label3.Location = New System.Drawing.Point(270, 300)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "色"
        'ComboBox2
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"縁取り", "縁取り (半透明50%)", "縁取り (半透明70%)", "縁取り (半透明90%)", "縁取り (半透明98%)", "影つけ", "影つけ (半透明50%)", "影つけ (半透明70%)", "影つけ (半透明90%)", "ぼかし", "なし"})
        Me.ComboBox2.Location = New System.Drawing.Point(311, 270)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox2.TabIndex = 23
        Me.ComboBox2.TabStop = False
        'Label4
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.Location = New System.Drawing.Point(238, 270)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 20)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "　　装飾２"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label5
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Location = New System.Drawing.Point(474, 270)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 20)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "　　装飾３"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        'ComboBox3
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"縁取り", "縁取り (半透明50%)", "縁取り (半透明70%)", "縁取り (半透明90%)", "縁取り (半透明98%)", "影つけ", "影つけ (半透明50%)", "影つけ (半透明70%)", "影つけ (半透明90%)", "ぼかし", "なし"})
        Me.ComboBox3.Location = New System.Drawing.Point(547, 270)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox3.TabIndex = 23
        Me.ComboBox3.TabStop = False
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(508, 300)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "色"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Silver
        Me.Label8.Location = New System.Drawing.Point(566, 301)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 12)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "サイズ"
        'Button3
        Me.Button3.Location = New System.Drawing.Point(531, 299)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(29, 23)
        Me.Button3.TabIndex = 26
        Me.Button3.TabStop = False
        Me.Button3.UseVisualStyleBackColor = True
        'TextBox3
        Me.TextBox3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox3.Location = New System.Drawing.Point(606, 299)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(40, 23)
        Me.TextBox3.TabIndex = 27
        Me.TextBox3.Text = "5"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label9
        Me.Label9.BackColor = System.Drawing.Color.Silver
        Me.Label9.Location = New System.Drawing.Point(710, 270)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 20)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "　　装飾４"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        'ComboBox4
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"縁取り", "縁取り (半透明50%)", "縁取り (半透明70%)", "縁取り (半透明90%)", "縁取り (半透明98%)", "影つけ", "影つけ (半透明50%)", "影つけ (半透明70%)", "影つけ (半透明90%)", "ぼかし", "なし"})
        Me.ComboBox4.Location = New System.Drawing.Point(783, 270)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox4.TabIndex = 23
        Me.ComboBox4.TabStop = False
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Silver
        Me.Label10.Location = New System.Drawing.Point(744, 300)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "色"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Silver
        Me.Label12.Location = New System.Drawing.Point(802, 301)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(34, 12)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "サイズ"
        'Button4
        Me.Button4.Location = New System.Drawing.Point(767, 299)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(29, 23)
        Me.Button4.TabIndex = 26
        Me.Button4.TabStop = False
        Me.Button4.UseVisualStyleBackColor = True
        'TextBox4
        Me.TextBox4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox4.Location = New System.Drawing.Point(842, 299)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(40, 23)
        Me.TextBox4.TabIndex = 27
        Me.TextBox4.Text = "5"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label13
        Me.Label13.BackColor = System.Drawing.Color.Silver
        Me.Label13.Location = New System.Drawing.Point(946, 270)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 20)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "　　装飾５"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        'ComboBox5
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"縁取り", "縁取り (半透明50%)", "縁取り (半透明70%)", "縁取り (半透明90%)", "縁取り (半透明98%)", "影つけ", "影つけ (半透明50%)", "影つけ (半透明70%)", "影つけ (半透明90%)", "ぼかし", "なし"})
        Me.ComboBox5.Location = New System.Drawing.Point(1019, 270)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox5.TabIndex = 23
        Me.ComboBox5.TabStop = False
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Silver
        Me.Label14.Location = New System.Drawing.Point(978, 300)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "色"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Silver
        Me.Label15.Location = New System.Drawing.Point(1038, 301)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 12)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "サイズ"
        'Button5
        Me.Button5.Location = New System.Drawing.Point(1003, 299)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(29, 23)
        Me.Button5.TabIndex = 26
        Me.Button5.TabStop = False
        Me.Button5.UseVisualStyleBackColor = True
        'TextBox5
        Me.TextBox5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox5.Location = New System.Drawing.Point(1078, 299)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(40, 23)
        Me.TextBox5.TabIndex = 27
        Me.TextBox5.Text = "5"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Button6
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button6.Enabled = False
        Me.Button6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(1203, 303)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(84, 41)
        Me.Button6.TabIndex = 28
        Me.Button6.TabStop = False
        Me.Button6.Text = "装飾"
        Me.ToolTip1.SetToolTip(Me.Button6, "装飾1～5を装飾します")
        Me.Button6.UseVisualStyleBackColor = False
        'Panel1
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(1139, 217)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(66, 58)
        Me.Panel1.TabIndex = 30
        Me.Panel1.Visible = False
        'PictureBox1
        Me.PictureBox1.Location = New System.Drawing.Point(10, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(173, 157)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        'Label16
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(1123, 401)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 19)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "100%"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'PictureBox2
        Me.PictureBox2.Location = New System.Drawing.Point(1231, 1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(37, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 34
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        'PictureBox3
        Me.PictureBox3.Location = New System.Drawing.Point(1150, 1)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(42, 50)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 35
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        'Panel2
        Me.Panel2.AllowDrop = True
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.PictureBox5)
        Me.Panel2.Location = New System.Drawing.Point(2, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(978, 554)
        Me.Panel2.TabIndex = 31
        'PictureBox5
        Me.PictureBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.ErrorImage = Nothing
        Me.PictureBox5.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(960, 540)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 1
        Me.PictureBox5.TabStop = False
        'PictureBox4
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox4.Location = New System.Drawing.Point(1184, 368)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(42, 51)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        'Label17
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(293, 180)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(267, 71)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "テキストを描画するか" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "画像ファイルを読み込んでください "
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button9
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Location = New System.Drawing.Point(1138, 514)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(129, 43)
        Me.Button9.TabIndex = 38
        Me.Button9.TabStop = False
        Me.Button9.Text = "画像保存 ↓"
        Me.Button9.UseVisualStyleBackColor = False
        'PictureBox6
        Me.PictureBox6.Location = New System.Drawing.Point(227, 89)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(42, 50)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 39
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        'PictureBox7
        Me.PictureBox7.Location = New System.Drawing.Point(1216, 3)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(42, 50)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 40
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Visible = False
        'PictureBox8
        Me.PictureBox8.Location = New System.Drawing.Point(1193, 332)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(42, 50)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 41
        Me.PictureBox8.TabStop = False
        Me.PictureBox8.Visible = False
        'PictureBox9
        Me.PictureBox9.Location = New System.Drawing.Point(1200, 332)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(42, 50)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 42
        Me.PictureBox9.TabStop = False
        Me.PictureBox9.Visible = False
        'PictureBox10
        Me.PictureBox10.Location = New System.Drawing.Point(1161, 6)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(42, 50)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox10.TabIndex = 43
        Me.PictureBox10.TabStop = False
        Me.PictureBox10.Visible = False
        'Button10
        Me.Button10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button10.Location = New System.Drawing.Point(990, 480)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(91, 43)
        Me.Button10.TabIndex = 44
        Me.Button10.TabStop = False
        Me.Button10.Text = "← 画像読込"
        Me.Button10.UseVisualStyleBackColor = True
        'Label19
        Me.Label19.BackColor = System.Drawing.Color.LightGray
        Me.Label19.Location = New System.Drawing.Point(4, 233)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(84, 16)
        Me.Label19.TabIndex = 45
        Me.Label19.Text = "装飾プリセット"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'ComboBox6
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(94, 229)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(169, 20)
        Me.ComboBox6.TabIndex = 46
        Me.ComboBox6.TabStop = False
        'Button11
        Me.Button11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button11.Location = New System.Drawing.Point(990, 418)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(85, 38)
        Me.Button11.TabIndex = 47
        Me.Button11.TabStop = False
        Me.Button11.Text = "< 50% 縮小"
        Me.Button11.UseVisualStyleBackColor = True
        'Button12
        Me.Button12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button12.Location = New System.Drawing.Point(1091, 417)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(85, 38)
        Me.Button12.TabIndex = 48
        Me.Button12.TabStop = False
        Me.Button12.Text = "拡大 50% >"
        Me.Button12.UseVisualStyleBackColor = True
        'ComboBox7
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(157, 294)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(18, 20)
        Me.ComboBox7.TabIndex = 49
        Me.ComboBox7.Visible = False
        'ComboBox8
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(181, 294)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(18, 20)
        Me.ComboBox8.TabIndex = 50
        Me.ComboBox8.Visible = False
        'ComboBox9
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(205, 294)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(18, 20)
        Me.ComboBox9.TabIndex = 51
        Me.ComboBox9.Visible = False
        'ComboBox10
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(443, 292)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(18, 20)
        Me.ComboBox10.TabIndex = 54
        Me.ComboBox10.Visible = False
        'ComboBox11
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(419, 292)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(18, 20)
        Me.ComboBox11.TabIndex = 53
        Me.ComboBox11.Visible = False
        'ComboBox12
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Location = New System.Drawing.Point(395, 292)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(18, 20)
        Me.ComboBox12.TabIndex = 52
        Me.ComboBox12.Visible = False
        'ComboBox13
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Location = New System.Drawing.Point(679, 292)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(18, 20)
        Me.ComboBox13.TabIndex = 57
        Me.ComboBox13.Visible = False
        'ComboBox14
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Location = New System.Drawing.Point(655, 292)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(18, 20)
        Me.ComboBox14.TabIndex = 56
        Me.ComboBox14.Visible = False
        'ComboBox15
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Location = New System.Drawing.Point(631, 292)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(18, 20)
        Me.ComboBox15.TabIndex = 55
        Me.ComboBox15.Visible = False
        'ComboBox16
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Location = New System.Drawing.Point(915, 292)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(18, 20)
        Me.ComboBox16.TabIndex = 60
        Me.ComboBox16.Visible = False
        'ComboBox17
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Location = New System.Drawing.Point(891, 292)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(18, 20)
        Me.ComboBox17.TabIndex = 59
        Me.ComboBox17.Visible = False
        'ComboBox18
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Location = New System.Drawing.Point(867, 292)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(18, 20)
        Me.ComboBox18.TabIndex = 58
        Me.ComboBox18.Visible = False
        'ComboBox19
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Location = New System.Drawing.Point(1114, 294)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(18, 20)
        Me.ComboBox19.TabIndex = 63
        Me.ComboBox19.Visible = False
        'ComboBox20
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Location = New System.Drawing.Point(1127, 294)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(18, 20)
        Me.ComboBox20.TabIndex = 62
        Me.ComboBox20.Visible = False
        'ComboBox21
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Location = New System.Drawing.Point(1103, 294)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(18, 20)
        Me.ComboBox21.TabIndex = 61
        Me.ComboBox21.Visible = False
        'CheckBox1
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Silver
        Me.CheckBox1.Location = New System.Drawing.Point(40, 325)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(137, 16)
        Me.CheckBox1.TabIndex = 64
        Me.CheckBox1.TabStop = False
        Me.CheckBox1.Text = "色の代わりに画像にする"
        Me.CheckBox1.UseVisualStyleBackColor = False
        'CheckBox2
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Silver
        Me.CheckBox2.Location = New System.Drawing.Point(276, 325)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(137, 16)
        Me.CheckBox2.TabIndex = 65
        Me.CheckBox2.TabStop = False
        Me.CheckBox2.Text = "色の代わりに画像にする"
        Me.CheckBox2.UseVisualStyleBackColor = False
        'CheckBox3
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.Silver
        Me.CheckBox3.Location = New System.Drawing.Point(514, 325)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(137, 16)
        Me.CheckBox3.TabIndex = 66
        Me.CheckBox3.TabStop = False
        Me.CheckBox3.Text = "色の代わりに画像にする"
        Me.CheckBox3.UseVisualStyleBackColor = False
        'CheckBox4
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.Silver
        Me.CheckBox4.Location = New System.Drawing.Point(750, 325)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(137, 16)
        Me.CheckBox4.TabIndex = 67
        Me.CheckBox4.TabStop = False
        Me.CheckBox4.Text = "色の代わりに画像にする"
        Me.CheckBox4.UseVisualStyleBackColor = False
        'CheckBox5
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.BackColor = System.Drawing.Color.Silver
        Me.CheckBox5.Location = New System.Drawing.Point(984, 325)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(137, 16)
        Me.CheckBox5.TabIndex = 68
        Me.CheckBox5.TabStop = False
        Me.CheckBox5.Text = "色の代わりに画像にする"
        Me.CheckBox5.UseVisualStyleBackColor = False
        'PictureBox11
        Me.PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox11.Location = New System.Drawing.Point(182, 305)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(42, 37)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 74
        Me.PictureBox11.TabStop = False
        Me.PictureBox11.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox11, "画像を読み込む")
        'PictureBox12
        Me.PictureBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox12.Location = New System.Drawing.Point(419, 305)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(42, 37)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 75
        Me.PictureBox12.TabStop = False
        Me.PictureBox12.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox12, "画像を読み込む")
        'PictureBox13
        Me.PictureBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox13.Location = New System.Drawing.Point(655, 305)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(42, 37)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 76
        Me.PictureBox13.TabStop = False
        Me.PictureBox13.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox13, "画像を読み込む")
        'PictureBox14
        Me.PictureBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox14.Location = New System.Drawing.Point(891, 305)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(42, 37)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 77
        Me.PictureBox14.TabStop = False
        Me.PictureBox14.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox14, "画像を読み込む")
        'PictureBox15
        Me.PictureBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox15.Location = New System.Drawing.Point(1127, 305)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(42, 37)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 78
        Me.PictureBox15.TabStop = False
        Me.PictureBox15.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox15, "画像を読み込む")
        'PictureBox16
        Me.PictureBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox16.Location = New System.Drawing.Point(1224, 418)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(52, 42)
        Me.PictureBox16.TabIndex = 79
        Me.PictureBox16.TabStop = False
        Me.PictureBox16.Visible = False
        'PictureBox17
        Me.PictureBox17.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox17.Location = New System.Drawing.Point(5, 7)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(42, 36)
        Me.PictureBox17.TabIndex = 80
        Me.PictureBox17.TabStop = False
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(10, 247)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(172, 12)
        Me.Label20.TabIndex = 81
        Me.Label20.Text = "←でクリックした色を画像に変換する"
        'PictureBox18
        Me.PictureBox18.Location = New System.Drawing.Point(1208, 11)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(35, 30)
        Me.PictureBox18.TabIndex = 82
        Me.PictureBox18.TabStop = False
        Me.PictureBox18.Visible = False
        'PictureBox19
        Me.PictureBox19.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox19.Location = New System.Drawing.Point(81, 7)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(42, 36)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox19.TabIndex = 83
        Me.PictureBox19.TabStop = False
        Me.PictureBox19.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox19, "画像を読み込む")
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.DimGray
        Me.Panel3.Controls.Add(Me.CheckBox8)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Button13)
        Me.Panel3.Controls.Add(Me.PictureBox19)
        Me.Panel3.Controls.Add(Me.PictureBox17)
        Me.Panel3.Location = New System.Drawing.Point(5, 262)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(257, 63)
        Me.Panel3.TabIndex = 84
        'CheckBox8
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.ForeColor = System.Drawing.Color.White
        Me.CheckBox8.Location = New System.Drawing.Point(166, 7)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(85, 16)
        Me.CheckBox8.TabIndex = 88
        Me.CheckBox8.TabStop = False
        Me.CheckBox8.Text = "ストレッチする"
        Me.CheckBox8.UseVisualStyleBackColor = True
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(57, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 12)
        Me.Label23.TabIndex = 87
        Me.Label23.Text = "→"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(94, 46)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(29, 12)
        Me.Label22.TabIndex = 86
        Me.Label22.Text = "画像"
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(29, 46)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 12)
        Me.Label21.TabIndex = 85
        Me.Label21.Text = "色"
        'Button13
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button13.Enabled = False
        Me.Button13.Location = New System.Drawing.Point(200, 27)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(52, 31)
        Me.Button13.TabIndex = 84
        Me.Button13.TabStop = False
        Me.Button13.Text = "変換"
        Me.Button13.UseVisualStyleBackColor = False
        'Button14
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.Red
        Me.Button14.Location = New System.Drawing.Point(999, 6)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(145, 33)
        Me.Button14.TabIndex = 88
        Me.Button14.TabStop = False
        Me.Button14.Text = "装飾リセット"
        Me.ToolTip1.SetToolTip(Me.Button14, "装飾1～5、グラデーション、パターン、画像変換を全て消去します")
        Me.Button14.UseVisualStyleBackColor = False
        'ToolTip1
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        'PictureBox36
        Me.PictureBox36.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox36.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox36.Image = CType(resources.GetObject("PictureBox36.Image"), System.Drawing.Image)
        Me.PictureBox36.Location = New System.Drawing.Point(15, 184)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox36.TabIndex = 149
        Me.PictureBox36.TabStop = False
        Me.PictureBox36.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox36, "このデザインにする")
        'PictureBox37
        Me.PictureBox37.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox37.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox37.Image = CType(resources.GetObject("PictureBox37.Image"), System.Drawing.Image)
        Me.PictureBox37.Location = New System.Drawing.Point(194, 239)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox37.TabIndex = 150
        Me.PictureBox37.TabStop = False
        Me.PictureBox37.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox37, "このデザインにする")
        'PictureBox38
        Me.PictureBox38.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox38.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox38.Image = CType(resources.GetObject("PictureBox38.Image"), System.Drawing.Image)
        Me.PictureBox38.Location = New System.Drawing.Point(135, 184)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox38.TabIndex = 151
        Me.PictureBox38.TabStop = False
        Me.PictureBox38.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox38, "このデザインにする")
        'PictureBox39
        Me.PictureBox39.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox39.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox39.Image = CType(resources.GetObject("PictureBox39.Image"), System.Drawing.Image)
        Me.PictureBox39.Location = New System.Drawing.Point(194, 184)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox39.TabIndex = 152
        Me.PictureBox39.TabStop = False
        Me.PictureBox39.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox39, "このデザインにする")
        'PictureBox40
        Me.PictureBox40.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox40.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox40.Image = CType(resources.GetObject("PictureBox40.Image"), System.Drawing.Image)
        Me.PictureBox40.Location = New System.Drawing.Point(15, 294)
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox40.TabIndex = 156
        Me.PictureBox40.TabStop = False
        Me.PictureBox40.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox40, "このデザインにする")
        'PictureBox41
        Me.PictureBox41.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox41.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox41.Image = CType(resources.GetObject("PictureBox41.Image"), System.Drawing.Image)
        Me.PictureBox41.Location = New System.Drawing.Point(135, 239)
        Me.PictureBox41.Name = "PictureBox41"
        Me.PictureBox41.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox41.TabIndex = 155
        Me.PictureBox41.TabStop = False
        Me.PictureBox41.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox41, "このデザインにする")
        'PictureBox42
        Me.PictureBox42.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox42.Image = CType(resources.GetObject("PictureBox42.Image"), System.Drawing.Image)
        Me.PictureBox42.Location = New System.Drawing.Point(75, 239)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox42.TabIndex = 154
        Me.PictureBox42.TabStop = False
        Me.PictureBox42.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox42, "このデザインにする")
        'PictureBox43
        Me.PictureBox43.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox43.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox43.Image = CType(resources.GetObject("PictureBox43.Image"), System.Drawing.Image)
        Me.PictureBox43.Location = New System.Drawing.Point(15, 239)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox43.TabIndex = 153
        Me.PictureBox43.TabStop = False
        Me.PictureBox43.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox43, "このデザインにする")
        'Button36
        Me.Button36.BackColor = System.Drawing.Color.White
        Me.Button36.Location = New System.Drawing.Point(21, 103)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(33, 23)
        Me.Button36.TabIndex = 125
        Me.Button36.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button36, "右クリックで色選択")
        Me.Button36.UseVisualStyleBackColor = False
        'Button37
        Me.Button37.BackColor = System.Drawing.Color.White
        Me.Button37.Location = New System.Drawing.Point(58, 103)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(33, 23)
        Me.Button37.TabIndex = 127
        Me.Button37.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button37, "右クリックで色選択")
        Me.Button37.UseVisualStyleBackColor = False
        'Button38
        Me.Button38.BackColor = System.Drawing.Color.White
        Me.Button38.Location = New System.Drawing.Point(95, 103)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(33, 23)
        Me.Button38.TabIndex = 128
        Me.Button38.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button38, "右クリックで色選択")
        Me.Button38.UseVisualStyleBackColor = False
        'Button39
        Me.Button39.BackColor = System.Drawing.Color.White
        Me.Button39.Location = New System.Drawing.Point(132, 103)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(33, 23)
        Me.Button39.TabIndex = 129
        Me.Button39.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button39, "右クリックで色選択")
        Me.Button39.UseVisualStyleBackColor = False
        'Button40
        Me.Button40.BackColor = System.Drawing.Color.White
        Me.Button40.Location = New System.Drawing.Point(169, 103)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(33, 23)
        Me.Button40.TabIndex = 130
        Me.Button40.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button40, "右クリックで色選択")
        Me.Button40.UseVisualStyleBackColor = False
        'Button41
        Me.Button41.BackColor = System.Drawing.Color.White
        Me.Button41.Location = New System.Drawing.Point(206, 103)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(33, 23)
        Me.Button41.TabIndex = 131
        Me.Button41.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button41, "右クリックで色選択")
        Me.Button41.UseVisualStyleBackColor = False
        'Button15
        Me.Button15.BackColor = System.Drawing.Color.White
        Me.Button15.Location = New System.Drawing.Point(31, 49)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(33, 23)
        Me.Button15.TabIndex = 91
        Me.Button15.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button15, "文字選択時：選択範囲文字色変更、非選択時：以降入力文字色選択")
        Me.Button15.UseVisualStyleBackColor = False
        'TextBox6
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox6.Location = New System.Drawing.Point(121, 51)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(32, 19)
        Me.TextBox6.TabIndex = 92
        Me.TextBox6.TabStop = False
        Me.TextBox6.Text = "10"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox6, "フォントサイズ(数値入力可能)")
        'Button16
        Me.Button16.Location = New System.Drawing.Point(161, 31)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(40, 30)
        Me.Button16.TabIndex = 96
        Me.Button16.TabStop = False
        Me.Button16.Text = "大"
        Me.ToolTip1.SetToolTip(Me.Button16, "文字選択時：選択範囲サイズ+1、非選択時：全テキストサイズ+1")
        Me.Button16.UseVisualStyleBackColor = True
        'Button17
        Me.Button17.Location = New System.Drawing.Point(161, 62)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(40, 30)
        Me.Button17.TabIndex = 97
        Me.Button17.TabStop = False
        Me.Button17.Text = "小"
        Me.ToolTip1.SetToolTip(Me.Button17, "文字選択時：選択範囲サイズ-1、非選択時：全テキストサイズ-1")
        Me.Button17.UseVisualStyleBackColor = True
        'Button18
        Me.Button18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button18.Location = New System.Drawing.Point(2, 3)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(103, 26)
        Me.Button18.TabIndex = 98
        Me.Button18.TabStop = False
        Me.Button18.Text = "フォント選択"
        Me.ToolTip1.SetToolTip(Me.Button18, "文字選択時：選択範囲のフォント変更、非選択時：以降入力フォント選択")
        Me.Button18.UseVisualStyleBackColor = True
        'Button20
        Me.Button20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button20.ForeColor = System.Drawing.Color.Black
        Me.Button20.Location = New System.Drawing.Point(1203, 214)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(84, 37)
        Me.Button20.TabIndex = 100
        Me.Button20.TabStop = False
        Me.Button20.Text = "描画"
        Me.ToolTip1.SetToolTip(Me.Button20, "入力したテキストをプレビュー画面に描画します")
        Me.Button20.UseVisualStyleBackColor = False
        'Button7
        Me.Button7.Location = New System.Drawing.Point(233, 2)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(38, 20)
        Me.Button7.TabIndex = 111
        Me.Button7.TabStop = False
        Me.Button7.Text = "ひ大"
        Me.ToolTip1.SetToolTip(Me.Button7, "ひらがなのみサイズ+2")
        Me.Button7.UseVisualStyleBackColor = True
        'Button8
        Me.Button8.Location = New System.Drawing.Point(233, 23)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(38, 20)
        Me.Button8.TabIndex = 112
        Me.Button8.TabStop = False
        Me.Button8.Text = "ひ小"
        Me.ToolTip1.SetToolTip(Me.Button8, "ひらがなのみサイズ-2")
        Me.Button8.UseVisualStyleBackColor = True
        'HScrollBar1
        Me.HScrollBar1.LargeChange = 1
        Me.HScrollBar1.Location = New System.Drawing.Point(138, 8)
        Me.HScrollBar1.Maximum = 360
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(113, 18)
        Me.HScrollBar1.TabIndex = 95
        Me.ToolTip1.SetToolTip(Me.HScrollBar1, "グラデーションの角度")
        'TextBox8
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox8.Location = New System.Drawing.Point(220, 29)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(32, 19)
        Me.TextBox8.TabIndex = 94
        Me.TextBox8.TabStop = False
        Me.TextBox8.Text = "0"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox8, "グラデーションの角度")
        'Button25
        Me.Button25.Location = New System.Drawing.Point(10, 8)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(68, 22)
        Me.Button25.TabIndex = 92
        Me.Button25.TabStop = False
        Me.Button25.Text = "Single"
        Me.ToolTip1.SetToolTip(Me.Button25, "グラデーションのパターンを変更します" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Single→Double→Little→Single…")
        Me.Button25.UseVisualStyleBackColor = True
        'ComboBox24
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Items.AddRange(New Object() {"全部", "半分", "1/3"})
        Me.ComboBox24.Location = New System.Drawing.Point(168, 6)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(83, 20)
        Me.ComboBox24.TabIndex = 117
        Me.ComboBox24.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ComboBox24, "パターンの塗りつぶし範囲")
        'ComboBox23
        Me.ComboBox23.DisplayMember = "0"
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Items.AddRange(New Object() {"横線", "縦線", "チェッカー柄", "ダイヤ柄", "右下がり線", "右上がり線", "点描１", "点描２", "点描３", "グリッド", "水玉", "星"})
        Me.ComboBox23.Location = New System.Drawing.Point(5, 6)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(152, 20)
        Me.ComboBox23.TabIndex = 89
        Me.ComboBox23.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ComboBox23, "パターン選択")
        'Button26
        Me.Button26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button26.Location = New System.Drawing.Point(1004, 366)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(142, 31)
        Me.Button26.TabIndex = 123
        Me.Button26.TabStop = False
        Me.Button26.Text = "裏画像読込"
        Me.ToolTip1.SetToolTip(Me.Button26, "背景となる画像を選択し表示します" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "保存画像には影響しません")
        Me.Button26.UseVisualStyleBackColor = False
        'Button27
        Me.Button27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button27.Location = New System.Drawing.Point(1168, 366)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(69, 31)
        Me.Button27.TabIndex = 125
        Me.Button27.TabStop = False
        Me.Button27.Text = "消す"
        Me.ToolTip1.SetToolTip(Me.Button27, "背景画像を消します")
        Me.Button27.UseVisualStyleBackColor = False
        'TextBox10
        Me.TextBox10.BackColor = System.Drawing.Color.White
        Me.TextBox10.ForeColor = System.Drawing.Color.Black
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox10.Location = New System.Drawing.Point(24, 115)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(35, 19)
        Me.TextBox10.TabIndex = 131
        Me.TextBox10.Text = "20"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox10, "数値入力後は「描画」ボタンを押してください")
        'TextBox11
        Me.TextBox11.BackColor = System.Drawing.Color.White
        Me.TextBox11.ForeColor = System.Drawing.Color.Black
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox11.Location = New System.Drawing.Point(81, 115)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(34, 19)
        Me.TextBox11.TabIndex = 132
        Me.TextBox11.Text = "900"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox11, "数値入力後は「描画」ボタンを押してください")
        'TextBox12
        Me.TextBox12.BackColor = System.Drawing.Color.White
        Me.TextBox12.ForeColor = System.Drawing.Color.Black
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox12.Location = New System.Drawing.Point(156, 115)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(35, 19)
        Me.TextBox12.TabIndex = 133
        Me.TextBox12.Text = "1900"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox12, "数値入力後は「描画」ボタンを押してください")
        'TextBox13
        Me.TextBox13.BackColor = System.Drawing.Color.White
        Me.TextBox13.ForeColor = System.Drawing.Color.Black
        Me.TextBox13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox13.Location = New System.Drawing.Point(213, 115)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(35, 19)
        Me.TextBox13.TabIndex = 134
        Me.TextBox13.Text = "1060"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox13, "数値入力後は「描画」ボタンを押してください")
        'Button29
        Me.Button29.BackColor = System.Drawing.Color.Black
        Me.Button29.Location = New System.Drawing.Point(25, 58)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(35, 23)
        Me.Button29.TabIndex = 139
        Me.Button29.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button29, "テロップベースの色を選択します")
        Me.Button29.UseVisualStyleBackColor = False
        'Button31
        Me.Button31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button31.Location = New System.Drawing.Point(185, 78)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(63, 31)
        Me.Button31.TabIndex = 88
        Me.Button31.TabStop = False
        Me.Button31.Text = "描画"
        Me.ToolTip1.SetToolTip(Me.Button31, "テロップベースを描画します" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "数値入力で座標を変更した場合に押してください")
        Me.Button31.UseVisualStyleBackColor = False
        Me.Button31.Visible = False
        'Button33
        Me.Button33.Location = New System.Drawing.Point(140, 134)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(109, 22)
        Me.Button33.TabIndex = 146
        Me.Button33.TabStop = False
        Me.Button33.Text = "クリック座標入力"
        Me.ToolTip1.SetToolTip(Me.Button33, "テロップベースの右下座標をプレビュー画面でクリックしてください" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "再度このボタンを押すとキャンセルします" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.Button33.UseVisualStyleBackColor = True
        'Button32
        Me.Button32.Location = New System.Drawing.Point(8, 134)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(109, 22)
        Me.Button32.TabIndex = 145
        Me.Button32.TabStop = False
        Me.Button32.Text = "クリック座標入力"
        Me.ToolTip1.SetToolTip(Me.Button32, "テロップベースの左上座標をプレビュー画面でクリックしてください" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "再度このボタンを押すとキャンセルします")
        Me.Button32.UseVisualStyleBackColor = True
        'Button30
        Me.Button30.BackColor = System.Drawing.Color.Red
        Me.Button30.Location = New System.Drawing.Point(93, 58)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(35, 23)
        Me.Button30.TabIndex = 143
        Me.Button30.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button30, "テロップベースの飾りの色を選択します")
        Me.Button30.UseVisualStyleBackColor = False
        'TextBox14
        Me.TextBox14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox14.Location = New System.Drawing.Point(217, 35)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(32, 19)
        Me.TextBox14.TabIndex = 142
        Me.TextBox14.TabStop = False
        Me.TextBox14.Text = "0"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox14, "テロップベースの透明度(0-98)")
        'HScrollBar2
        Me.HScrollBar2.LargeChange = 1
        Me.HScrollBar2.Location = New System.Drawing.Point(106, 14)
        Me.HScrollBar2.Maximum = 98
        Me.HScrollBar2.Name = "HScrollBar2"
        Me.HScrollBar2.Size = New System.Drawing.Size(143, 18)
        Me.HScrollBar2.TabIndex = 97
        Me.ToolTip1.SetToolTip(Me.HScrollBar2, "テロップベースの透明度")
        'Button34
        Me.Button34.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button34.ForeColor = System.Drawing.Color.Black
        Me.Button34.Location = New System.Drawing.Point(688, 158)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(124, 34)
        Me.Button34.TabIndex = 150
        Me.Button34.TabStop = False
        Me.Button34.Text = "テキスト読込"
        Me.ToolTip1.SetToolTip(Me.Button34, "保存したファイルのテキストを再編集")
        Me.Button34.UseVisualStyleBackColor = False
        'Label60
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label60.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label60.Location = New System.Drawing.Point(979, 527)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label60.Size = New System.Drawing.Size(153, 26)
        Me.Label60.TabIndex = 164
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label60, "この部分をドラッグして動画・画像編集ソフトにドロップすると保存した画像を追加できます")
        'PictureBox57
        Me.PictureBox57.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox57.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox57.Image = CType(resources.GetObject("PictureBox57.Image"), System.Drawing.Image)
        Me.PictureBox57.Location = New System.Drawing.Point(75, 184)
        Me.PictureBox57.Name = "PictureBox57"
        Me.PictureBox57.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox57.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox57.TabIndex = 165
        Me.PictureBox57.TabStop = False
        Me.PictureBox57.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox57, "このデザインにする")
        'Button42
        Me.Button42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button42.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button42.ForeColor = System.Drawing.Color.Black
        Me.Button42.Location = New System.Drawing.Point(1191, 417)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(66, 38)
        Me.Button42.TabIndex = 168
        Me.Button42.TabStop = False
        Me.Button42.Text = "一括"
        Me.ToolTip1.SetToolTip(Me.Button42, "テキストファイル一括テロップ化")
        Me.Button42.UseVisualStyleBackColor = False
        'Button43
        Me.Button43.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button43.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button43.ForeColor = System.Drawing.Color.Black
        Me.Button43.Location = New System.Drawing.Point(566, 217)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(124, 34)
        Me.Button43.TabIndex = 173
        Me.Button43.TabStop = False
        Me.Button43.Text = "一括編集"
        Me.ToolTip1.SetToolTip(Me.Button43, "一括テロップ化テキストの編集を開始します")
        Me.Button43.UseVisualStyleBackColor = False
        'Button44
        Me.Button44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button44.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button44.ForeColor = System.Drawing.Color.Black
        Me.Button44.Location = New System.Drawing.Point(802, 200)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(161, 51)
        Me.Button44.TabIndex = 174
        Me.Button44.TabStop = False
        Me.Button44.Text = "一括編集テロップ化"
        Me.ToolTip1.SetToolTip(Me.Button44, "データを保存し、一括テロップ化を開始します")
        Me.Button44.UseVisualStyleBackColor = False
        Me.Button44.Visible = False
        'Button45
        Me.Button45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button45.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button45.ForeColor = System.Drawing.Color.Black
        Me.Button45.Location = New System.Drawing.Point(566, 200)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(157, 52)
        Me.Button45.TabIndex = 175
        Me.Button45.TabStop = False
        Me.Button45.Text = "テスト描画"
        Me.ToolTip1.SetToolTip(Me.Button45, "現在カーソルがある行を描画します")
        Me.Button45.UseVisualStyleBackColor = False
        Me.Button45.Visible = False
        'Button46
        Me.Button46.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button46.ForeColor = System.Drawing.Color.Black
        Me.Button46.Location = New System.Drawing.Point(729, 219)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(67, 32)
        Me.Button46.TabIndex = 176
        Me.Button46.TabStop = False
        Me.Button46.Text = "保存"
        Me.ToolTip1.SetToolTip(Me.Button46, "一括テロップ化データを保存します")
        Me.Button46.UseVisualStyleBackColor = False
        Me.Button46.Visible = False
        'Button47
        Me.Button47.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button47.ForeColor = System.Drawing.Color.Black
        Me.Button47.Location = New System.Drawing.Point(729, 159)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(67, 33)
        Me.Button47.TabIndex = 177
        Me.Button47.TabStop = False
        Me.Button47.Text = "読込"
        Me.ToolTip1.SetToolTip(Me.Button47, "一括テロップ化データを読み込みます")
        Me.Button47.UseVisualStyleBackColor = False
        Me.Button47.Visible = False
        'Button48
        Me.Button48.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button48.ForeColor = System.Drawing.Color.Black
        Me.Button48.Location = New System.Drawing.Point(568, 158)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(122, 34)
        Me.Button48.TabIndex = 180
        Me.Button48.TabStop = False
        Me.Button48.Text = "通常モードへ"
        Me.ToolTip1.SetToolTip(Me.Button48, "一括テロップ化の編集を終了します")
        Me.Button48.UseVisualStyleBackColor = False
        Me.Button48.Visible = False
        'Button19
        Me.Button19.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Button19.ForeColor = System.Drawing.Color.White
        Me.Button19.Location = New System.Drawing.Point(872, 157)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(91, 34)
        Me.Button19.TabIndex = 99
        Me.Button19.TabStop = False
        Me.Button19.Text = "背景色切替"
        Me.ToolTip1.SetToolTip(Me.Button19, "テキストボックスの背景色を変更します")
        Me.Button19.UseVisualStyleBackColor = False
        'Button21
        Me.Button21.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Button21.ForeColor = System.Drawing.Color.White
        Me.Button21.Location = New System.Drawing.Point(967, 90)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(21, 62)
        Me.Button21.TabIndex = 102
        Me.Button21.TabStop = False
        Me.Button21.Text = "↓"
        Me.ToolTip1.SetToolTip(Me.Button21, "テキストボックスの縦の大きさを変更します")
        Me.Button21.UseVisualStyleBackColor = False
        'Button24
        Me.Button24.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button24.ForeColor = System.Drawing.Color.White
        Me.Button24.Location = New System.Drawing.Point(166, 186)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(112, 22)
        Me.Button24.TabIndex = 116
        Me.Button24.TabStop = False
        Me.Button24.Text = "現在の設定を追加"
        Me.ToolTip1.SetToolTip(Me.Button24, "現在の装飾１～５を装飾プリセットに追加します" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "追加前に必ず「装飾名設定」に名前を入力してください")
        Me.Button24.UseVisualStyleBackColor = False
        'CheckBox13
        Me.CheckBox13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBox13.Location = New System.Drawing.Point(126, 303)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(148, 21)
        Me.CheckBox13.TabIndex = 132
        Me.CheckBox13.TabStop = False
        Me.CheckBox13.Text = "自動アップデートチェック"
        Me.ToolTip1.SetToolTip(Me.CheckBox13, "起動時にサーバーに新バージョンがあるかチェックします")
        Me.CheckBox13.UseVisualStyleBackColor = True
        'CheckBox11
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.BackColor = System.Drawing.Color.LightGray
        Me.CheckBox11.Location = New System.Drawing.Point(1203, 263)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(81, 16)
        Me.CheckBox11.TabIndex = 167
        Me.CheckBox11.TabStop = False
        Me.CheckBox11.Text = "影パターン２"
        Me.ToolTip1.SetToolTip(Me.CheckBox11, "離れた影を描画します")
        Me.CheckBox11.UseVisualStyleBackColor = False
        'CheckBox12
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox12.Location = New System.Drawing.Point(1001, 225)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox12.TabIndex = 170
        Me.CheckBox12.TabStop = False
        Me.CheckBox12.Text = "アンチエイリアス処理をしない"
        Me.ToolTip1.SetToolTip(Me.CheckBox12, "文字の周りを滑らかにする処理を省くことで" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "色的にはきれいになりますが、少しガタガタになります")
        Me.CheckBox12.UseVisualStyleBackColor = False
        'PictureBox24
        Me.PictureBox24.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox24.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PictureBox24.Location = New System.Drawing.Point(138, 29)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(42, 36)
        Me.PictureBox24.TabIndex = 83
        Me.PictureBox24.TabStop = False
        Me.PictureBox24.Tag = ""
        'PictureBox28
        Me.PictureBox28.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox28.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PictureBox28.Location = New System.Drawing.Point(138, 29)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(42, 36)
        Me.PictureBox28.TabIndex = 83
        Me.PictureBox28.TabStop = False
        Me.PictureBox28.Tag = ""
        'PictureBox20
        Me.PictureBox20.Location = New System.Drawing.Point(1239, 424)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(35, 30)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox20.TabIndex = 85
        Me.PictureBox20.TabStop = False
        Me.PictureBox20.Visible = False
        'RichTextBox1
        Me.RichTextBox1.BackColor = System.Drawing.Color.Black
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBox1.DetectUrls = False
        Me.RichTextBox1.Font = New System.Drawing.Font("メイリオ", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RichTextBox1.ForeColor = System.Drawing.Color.White
        Me.RichTextBox1.HideSelection = False
        Me.RichTextBox1.Location = New System.Drawing.Point(16, 6)
        Me.RichTextBox1.MaxLength = 0
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(940, 146)
        Me.RichTextBox1.TabIndex = 89
        Me.RichTextBox1.Text = "テロップテキストを入力するアル"
        'ContextMenuStrip1
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.コピーCToolStripMenuItem, Me.貼り付けVToolStripMenuItem, Me.戻るZToolStripMenuItem, Me.進むYToolStripMenuItem, Me.全選択AToolStripMenuItem, Me.ToolStripMenuItem1, Me.全削除ToolStripMenuItem, Me.ToolStripMenuItem2, Me.左寄せToolStripMenuItem, Me.中央寄せToolStripMenuItem, Me.右寄せToolStripMenuItem, Me.ToolStripMenuItem3, Me.描画ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(124, 242)
        'コピーCToolStripMenuItem
        Me.コピーCToolStripMenuItem.Name = "コピーCToolStripMenuItem"
        Me.コピーCToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.コピーCToolStripMenuItem.ShowShortcutKeys = False
        Me.コピーCToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.コピーCToolStripMenuItem.Text = "コピー(&C)"
        '貼り付けVToolStripMenuItem
        Me.貼り付けVToolStripMenuItem.Name = "貼り付けVToolStripMenuItem"
        Me.貼り付けVToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.貼り付けVToolStripMenuItem.ShowShortcutKeys = False
        Me.貼り付けVToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.貼り付けVToolStripMenuItem.Text = "貼り付け(&V)"
        '戻るZToolStripMenuItem
        Me.戻るZToolStripMenuItem.Name = "戻るZToolStripMenuItem"
        Me.戻るZToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.戻るZToolStripMenuItem.Text = "戻る(&Z)"
        '進むYToolStripMenuItem
        Me.進むYToolStripMenuItem.Name = "進むYToolStripMenuItem"
        Me.進むYToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.進むYToolStripMenuItem.Text = "進む(&Y)"
        '全選択AToolStripMenuItem
        Me.全選択AToolStripMenuItem.Name = "全選択AToolStripMenuItem"
        Me.全選択AToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.全選択AToolStripMenuItem.ShowShortcutKeys = False
        Me.全選択AToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.全選択AToolStripMenuItem.Text = "全選択(&A)"
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(120, 6)
        '全削除ToolStripMenuItem
        Me.全削除ToolStripMenuItem.Name = "全削除ToolStripMenuItem"
        Me.全削除ToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.全削除ToolStripMenuItem.Text = "全削除"
        'ToolStripMenuItem2
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(120, 6)
        '左寄せToolStripMenuItem
        Me.左寄せToolStripMenuItem.Name = "左寄せToolStripMenuItem"
        Me.左寄せToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.左寄せToolStripMenuItem.Text = "左寄せ"
        '中央寄せToolStripMenuItem
        Me.中央寄せToolStripMenuItem.Name = "中央寄せToolStripMenuItem"
        Me.中央寄せToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.中央寄せToolStripMenuItem.Text = "中央寄せ"
        '右寄せToolStripMenuItem
        Me.右寄せToolStripMenuItem.Name = "右寄せToolStripMenuItem"
        Me.右寄せToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.右寄せToolStripMenuItem.Text = "右寄せ"
        'ToolStripMenuItem3
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(120, 6)
        '描画ToolStripMenuItem
        Me.描画ToolStripMenuItem.Name = "描画ToolStripMenuItem"
        Me.描画ToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.描画ToolStripMenuItem.Text = "描画"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 54)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(17, 12)
        Me.Label25.TabIndex = 94
        Me.Label25.Text = "色"
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(85, 54)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(34, 12)
        Me.Label26.TabIndex = 95
        Me.Label26.Text = "サイズ"
        'Panel4
        Me.Panel4.Controls.Add(Me.RichTextBox2)
        Me.Panel4.Controls.Add(Me.PictureBox32)
        Me.Panel4.Controls.Add(Me.PictureBox31)
        Me.Panel4.Location = New System.Drawing.Point(967, 211)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(69, 40)
        Me.Panel4.TabIndex = 104
        'RichTextBox2
        Me.RichTextBox2.BackColor = System.Drawing.Color.Red
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Location = New System.Drawing.Point(10, 15)
        Me.RichTextBox2.MaxLength = 0
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox2.Size = New System.Drawing.Size(100, 37)
        Me.RichTextBox2.TabIndex = 0
        Me.RichTextBox2.Text = ""
        Me.RichTextBox2.ZoomFactor = 2.0!
        'PictureBox32
        Me.PictureBox32.Location = New System.Drawing.Point(23, -19)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(46, 50)
        Me.PictureBox32.TabIndex = 122
        Me.PictureBox32.TabStop = False
        Me.PictureBox32.Visible = False
        'PictureBox31
        Me.PictureBox31.Location = New System.Drawing.Point(35, -27)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(46, 50)
        Me.PictureBox31.TabIndex = 121
        Me.PictureBox31.TabStop = False
        Me.PictureBox31.Visible = False
        'PictureBox21
        Me.PictureBox21.Location = New System.Drawing.Point(1191, 11)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(42, 32)
        Me.PictureBox21.TabIndex = 0
        Me.PictureBox21.TabStop = False
        Me.PictureBox21.Visible = False
        'CheckBox6
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.BackColor = System.Drawing.Color.LightGray
        Me.CheckBox6.Location = New System.Drawing.Point(1203, 281)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(54, 16)
        Me.CheckBox6.TabIndex = 105
        Me.CheckBox6.TabStop = False
        Me.CheckBox6.Text = "角あり"
        Me.CheckBox6.UseVisualStyleBackColor = False
        Me.CheckBox6.Visible = False
        'TextBox7
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox7.Location = New System.Drawing.Point(225, 242)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(38, 19)
        Me.TextBox7.TabIndex = 106
        Me.TextBox7.TabStop = False
        Me.TextBox7.Text = "0"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label27
        Me.Label27.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(150, 237)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(73, 20)
        Me.Label27.TabIndex = 107
        Me.Label27.Text = "Y座標調整"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomRight
        'PictureBox22
        Me.PictureBox22.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox22.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(960, 146)
        Me.PictureBox22.TabIndex = 108
        Me.PictureBox22.TabStop = False
        'ComboBox22
        Me.ComboBox22.BackColor = System.Drawing.Color.White
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Items.AddRange(New Object() {"左寄せ", "中央寄せ", "右寄せ"})
        Me.ComboBox22.Location = New System.Drawing.Point(69, 145)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(108, 20)
        Me.ComboBox22.TabIndex = 109
        Me.ComboBox22.TabStop = False
        'PictureBox23
        Me.PictureBox23.BackColor = System.Drawing.Color.LightGray
        Me.PictureBox23.Location = New System.Drawing.Point(1, 257)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(1298, 94)
        Me.PictureBox23.TabIndex = 110
        Me.PictureBox23.TabStop = False
        'Button22
        Me.Button22.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Button22.ForeColor = System.Drawing.Color.White
        Me.Button22.Location = New System.Drawing.Point(13, 299)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(72, 28)
        Me.Button22.TabIndex = 114
        Me.Button22.TabStop = False
        Me.Button22.Text = "設定保存"
        Me.Button22.UseVisualStyleBackColor = False
        'Panel5
        Me.Panel5.BackColor = System.Drawing.Color.DimGray
        Me.Panel5.Controls.Add(Me.Label36)
        Me.Panel5.Controls.Add(Me.HScrollBar1)
        Me.Panel5.Controls.Add(Me.TextBox8)
        Me.Panel5.Controls.Add(Me.CheckBox7)
        Me.Panel5.Controls.Add(Me.Button25)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.PictureBox26)
        Me.Panel5.Controls.Add(Me.Label28)
        Me.Panel5.Controls.Add(Me.Label29)
        Me.Panel5.Controls.Add(Me.Button23)
        Me.Panel5.Controls.Add(Me.PictureBox24)
        Me.Panel5.Controls.Add(Me.PictureBox25)
        Me.Panel5.Location = New System.Drawing.Point(5, 28)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(257, 87)
        Me.Panel5.TabIndex = 88
        'Label36
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(188, 36)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(30, 12)
        Me.Label36.TabIndex = 96
        Me.Label36.Text = "角度"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'CheckBox7
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.ForeColor = System.Drawing.Color.White
        Me.CheckBox7.Location = New System.Drawing.Point(83, 12)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(52, 16)
        Me.CheckBox7.TabIndex = 93
        Me.CheckBox7.TabStop = False
        Me.CheckBox7.Text = "ガンマ"
        Me.CheckBox7.UseVisualStyleBackColor = True
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(72, 70)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 12)
        Me.Label18.TabIndex = 88
        Me.Label18.Text = "色2"
        'PictureBox26
        Me.PictureBox26.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox26.Location = New System.Drawing.Point(53, 31)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(42, 36)
        Me.PictureBox26.TabIndex = 87
        Me.PictureBox26.TabStop = False
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(138, 68)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(42, 24)
        Me.Label28.TabIndex = 86
        Me.Label28.Text = "イメージ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(29, 70)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 12)
        Me.Label29.TabIndex = 85
        Me.Label29.Text = "色"
        'Button23
        Me.Button23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button23.Location = New System.Drawing.Point(201, 51)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(52, 31)
        Me.Button23.TabIndex = 84
        Me.Button23.TabStop = False
        Me.Button23.Text = "変換"
        Me.Button23.UseVisualStyleBackColor = False
        'PictureBox25
        Me.PictureBox25.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox25.Location = New System.Drawing.Point(5, 31)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(42, 36)
        Me.PictureBox25.TabIndex = 80
        Me.PictureBox25.TabStop = False
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(10, 13)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(170, 12)
        Me.Label30.TabIndex = 81
        Me.Label30.Text = "←でクリックした色をグラデーション化"
        'Panel6
        Me.Panel6.BackColor = System.Drawing.Color.DimGray
        Me.Panel6.Controls.Add(Me.ComboBox24)
        Me.Panel6.Controls.Add(Me.PictureBox30)
        Me.Panel6.Controls.Add(Me.ComboBox23)
        Me.Panel6.Controls.Add(Me.Label32)
        Me.Panel6.Controls.Add(Me.PictureBox27)
        Me.Panel6.Controls.Add(Me.Label33)
        Me.Panel6.Controls.Add(Me.Label34)
        Me.Panel6.Controls.Add(Me.Button28)
        Me.Panel6.Controls.Add(Me.PictureBox28)
        Me.Panel6.Controls.Add(Me.PictureBox29)
        Me.Panel6.Location = New System.Drawing.Point(5, 144)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(257, 86)
        Me.Panel6.TabIndex = 94
        'PictureBox30
        Me.PictureBox30.Location = New System.Drawing.Point(117, 32)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox30.TabIndex = 116
        Me.PictureBox30.TabStop = False
        Me.PictureBox30.Visible = False
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(72, 68)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(23, 12)
        Me.Label32.TabIndex = 88
        Me.Label32.Text = "色2"
        'PictureBox27
        Me.PictureBox27.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox27.Location = New System.Drawing.Point(53, 29)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(42, 36)
        Me.PictureBox27.TabIndex = 87
        Me.PictureBox27.TabStop = False
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(138, 68)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(42, 24)
        Me.Label33.TabIndex = 86
        Me.Label33.Text = "イメージ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(29, 68)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(17, 12)
        Me.Label34.TabIndex = 85
        Me.Label34.Text = "色"
        'Button28
        Me.Button28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button28.Location = New System.Drawing.Point(201, 49)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(52, 31)
        Me.Button28.TabIndex = 84
        Me.Button28.TabStop = False
        Me.Button28.Text = "変換"
        Me.Button28.UseVisualStyleBackColor = False
        'PictureBox29
        Me.PictureBox29.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox29.Location = New System.Drawing.Point(5, 29)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(42, 36)
        Me.PictureBox29.TabIndex = 80
        Me.PictureBox29.TabStop = False
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(10, 129)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(173, 12)
        Me.Label35.TabIndex = 81
        Me.Label35.Text = "←でクリックした色にパターンを付ける"
        'TextBox9
        Me.TextBox9.Location = New System.Drawing.Point(8, 186)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(152, 19)
        Me.TextBox9.TabIndex = 115
        Me.TextBox9.TabStop = False
        'ComboBox25
        Me.ComboBox25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.Items.AddRange(New Object() {"上", "真ん中", "下"})
        Me.ComboBox25.Location = New System.Drawing.Point(69, 210)
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(108, 20)
        Me.ComboBox25.TabIndex = 117
        Me.ComboBox25.TabStop = False
        'Label31
        Me.Label31.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(7, 210)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 20)
        Me.Label31.TabIndex = 118
        Me.Label31.Text = "高さ位置"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomRight
        'ComboBox26
        Me.ComboBox26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Items.AddRange(New Object() {"なし", "すだれ分割画像", "左右分割画像", "X２倍(左空白)", "文字抜き", "シークレット"})
        Me.ComboBox26.Location = New System.Drawing.Point(1148, 463)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(115, 20)
        Me.ComboBox26.TabIndex = 119
        Me.ComboBox26.TabStop = False
        'Label37
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(1078, 463)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(66, 19)
        Me.Label37.TabIndex = 120
        Me.Label37.Text = "追加画像"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.BottomRight
        'PictureBox33
        Me.PictureBox33.Location = New System.Drawing.Point(1244, -13)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(46, 50)
        Me.PictureBox33.TabIndex = 124
        Me.PictureBox33.TabStop = False
        Me.PictureBox33.Visible = False
        'PictureBox34
        Me.PictureBox34.Location = New System.Drawing.Point(1205, 1)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(42, 32)
        Me.PictureBox34.TabIndex = 126
        Me.PictureBox34.TabStop = False
        Me.PictureBox34.Visible = False
        'Label38
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(6, 115)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(18, 19)
        Me.Label38.TabIndex = 130
        Me.Label38.Text = "X"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        'Label39
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(62, 115)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(18, 19)
        Me.Label39.TabIndex = 132
        Me.Label39.Text = "Y"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        'Label40
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(117, 113)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(18, 19)
        Me.Label40.TabIndex = 133
        Me.Label40.Text = "-"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        'Label41
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(194, 115)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(18, 19)
        Me.Label41.TabIndex = 137
        Me.Label41.Text = "Y"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        'Label42
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(137, 115)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(18, 19)
        Me.Label42.TabIndex = 135
        Me.Label42.Text = "X"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        'Label43
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(11, 339)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(90, 19)
        Me.Label43.TabIndex = 138
        Me.Label43.Text = "テロップベース"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        'Panel7
        Me.Panel7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel7.BackColor = System.Drawing.Color.DimGray
        Me.Panel7.Controls.Add(Me.Button31)
        Me.Panel7.Controls.Add(Me.TextBox21)
        Me.Panel7.Controls.Add(Me.TextBox20)
        Me.Panel7.Controls.Add(Me.PictureBox57)
        Me.Panel7.Controls.Add(Me.CheckBox10)
        Me.Panel7.Controls.Add(Me.TextBox18)
        Me.Panel7.Controls.Add(Me.Label57)
        Me.Panel7.Controls.Add(Me.TextBox17)
        Me.Panel7.Controls.Add(Me.CheckBox9)
        Me.Panel7.Controls.Add(Me.Button35)
        Me.Panel7.Controls.Add(Me.Button29)
        Me.Panel7.Controls.Add(Me.Label45)
        Me.Panel7.Controls.Add(Me.Label44)
        Me.Panel7.Controls.Add(Me.Label54)
        Me.Panel7.Controls.Add(Me.PictureBox40)
        Me.Panel7.Controls.Add(Me.PictureBox41)
        Me.Panel7.Controls.Add(Me.PictureBox42)
        Me.Panel7.Controls.Add(Me.PictureBox43)
        Me.Panel7.Controls.Add(Me.PictureBox39)
        Me.Panel7.Controls.Add(Me.PictureBox38)
        Me.Panel7.Controls.Add(Me.PictureBox37)
        Me.Panel7.Controls.Add(Me.PictureBox36)
        Me.Panel7.Controls.Add(Me.Label53)
        Me.Panel7.Controls.Add(Me.Label52)
        Me.Panel7.Controls.Add(Me.Button33)
        Me.Panel7.Controls.Add(Me.Button32)
        Me.Panel7.Controls.Add(Me.Button30)
        Me.Panel7.Controls.Add(Me.ComboBox27)
        Me.Panel7.Controls.Add(Me.TextBox13)
        Me.Panel7.Controls.Add(Me.Label46)
        Me.Panel7.Controls.Add(Me.TextBox14)
        Me.Panel7.Controls.Add(Me.HScrollBar2)
        Me.Panel7.Controls.Add(Me.TextBox12)
        Me.Panel7.Controls.Add(Me.Label41)
        Me.Panel7.Controls.Add(Me.Label42)
        Me.Panel7.Controls.Add(Me.Label40)
        Me.Panel7.Controls.Add(Me.Label39)
        Me.Panel7.Controls.Add(Me.TextBox11)
        Me.Panel7.Controls.Add(Me.Label38)
        Me.Panel7.Controls.Add(Me.TextBox10)
        Me.Panel7.Location = New System.Drawing.Point(5, 362)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(257, 428)
        Me.Panel7.TabIndex = 139
        'TextBox21
        Me.TextBox21.BackColor = System.Drawing.Color.White
        Me.TextBox21.ForeColor = System.Drawing.Color.Black
        Me.TextBox21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox21.Location = New System.Drawing.Point(211, 368)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(35, 19)
        Me.TextBox21.TabIndex = 164
        Me.TextBox21.Text = "40"
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox20
        Me.TextBox20.BackColor = System.Drawing.Color.White
        Me.TextBox20.ForeColor = System.Drawing.Color.Black
        Me.TextBox20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox20.Location = New System.Drawing.Point(172, 394)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(35, 19)
        Me.TextBox20.TabIndex = 162
        Me.TextBox20.Text = "10"
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'CheckBox10
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Enabled = False
        Me.CheckBox10.ForeColor = System.Drawing.Color.White
        Me.CheckBox10.Location = New System.Drawing.Point(15, 397)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(81, 16)
        Me.CheckBox10.TabIndex = 164
        Me.CheckBox10.TabStop = False
        Me.CheckBox10.Text = "アンダーバー"
        Me.CheckBox10.UseVisualStyleBackColor = True
        'TextBox18
        Me.TextBox18.BackColor = System.Drawing.Color.White
        Me.TextBox18.ForeColor = System.Drawing.Color.Black
        Me.TextBox18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox18.Location = New System.Drawing.Point(132, 368)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(35, 19)
        Me.TextBox18.TabIndex = 163
        Me.TextBox18.Text = "40"
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label57
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(133, 325)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(113, 19)
        Me.Label57.TabIndex = 160
        Me.Label57.Text = "上下左右余白"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TextBox17
        Me.TextBox17.BackColor = System.Drawing.Color.White
        Me.TextBox17.ForeColor = System.Drawing.Color.Black
        Me.TextBox17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox17.Location = New System.Drawing.Point(171, 347)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(35, 19)
        Me.TextBox17.TabIndex = 161
        Me.TextBox17.Text = "10"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'CheckBox9
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.ForeColor = System.Drawing.Color.White
        Me.CheckBox9.Location = New System.Drawing.Point(15, 371)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox9.TabIndex = 159
        Me.CheckBox9.TabStop = False
        Me.CheckBox9.Text = "自動作成描画"
        Me.CheckBox9.UseVisualStyleBackColor = True
        'Button35
        Me.Button35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button35.Location = New System.Drawing.Point(7, 7)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(85, 31)
        Me.Button35.TabIndex = 158
        Me.Button35.TabStop = False
        Me.Button35.Text = "消す"
        Me.Button35.UseVisualStyleBackColor = False
        'Label45
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(166, 35)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(47, 19)
        Me.Label45.TabIndex = 141
        Me.Label45.Text = "透明度"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.BottomRight
        'Label44
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(7, 58)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(18, 19)
        Me.Label44.TabIndex = 140
        Me.Label44.Text = "色"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.BottomRight
        'Label54
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(8, 162)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(69, 19)
        Me.Label54.TabIndex = 157
        Me.Label54.Text = "デザイン"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        'Label53
        Me.Label53.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(137, 93)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(46, 19)
        Me.Label53.TabIndex = 148
        Me.Label53.Text = "右下"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        'Label52
        Me.Label52.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(6, 93)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(46, 19)
        Me.Label52.TabIndex = 147
        Me.Label52.Text = "左上"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        'ComboBox27
        Me.ComboBox27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Items.AddRange(New Object() {"なし", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox27.Location = New System.Drawing.Point(72, 158)
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(177, 20)
        Me.ComboBox27.TabIndex = 118
        Me.ComboBox27.TabStop = False
        Me.ComboBox27.Visible = False
        'Label46
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(69, 58)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(24, 19)
        Me.Label46.TabIndex = 144
        Me.Label46.Text = "色2"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.BottomRight
        'Label49
        Me.Label49.AutoEllipsis = True
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(6, 1113)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(257, 29)
        Me.Label49.TabIndex = 140
        Me.Label49.Text = "SINCE 2022 判太ふちどりん "
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'PictureBox35
        Me.PictureBox35.Location = New System.Drawing.Point(1222, 9)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(46, 50)
        Me.PictureBox35.TabIndex = 140
        Me.PictureBox35.TabStop = False
        Me.PictureBox35.Visible = False
        'Panel8
        Me.Panel8.AutoScroll = True
        Me.Panel8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel8.BackColor = System.Drawing.Color.DarkGray
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label49)
        Me.Panel8.Controls.Add(Me.Label63)
        Me.Panel8.Controls.Add(Me.Panel11)
        Me.Panel8.Controls.Add(Me.Panel5)
        Me.Panel8.Controls.Add(Me.Panel7)
        Me.Panel8.Controls.Add(Me.Panel6)
        Me.Panel8.Controls.Add(Me.Panel3)
        Me.Panel8.Controls.Add(Me.Label20)
        Me.Panel8.Controls.Add(Me.Label35)
        Me.Panel8.Controls.Add(Me.Label30)
        Me.Panel8.Controls.Add(Me.Label43)
        Me.Panel8.Controls.Add(Me.PictureBox6)
        Me.Panel8.Location = New System.Drawing.Point(983, 66)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(285, 294)
        Me.Panel8.TabIndex = 146
        'Label63
        Me.Label63.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(12, 806)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(90, 19)
        Me.Label63.TabIndex = 142
        Me.Label63.Text = "変形"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        'Panel11
        Me.Panel11.BackColor = System.Drawing.Color.DimGray
        Me.Panel11.Controls.Add(Me.TextBox25)
        Me.Panel11.Controls.Add(Me.Label67)
        Me.Panel11.Controls.Add(Me.Label66)
        Me.Panel11.Controls.Add(Me.TextBox24)
        Me.Panel11.Controls.Add(Me.HScrollBar5)
        Me.Panel11.Controls.Add(Me.ComboBox33)
        Me.Panel11.Controls.Add(Me.ComboBox32)
        Me.Panel11.Controls.Add(Me.TextBox22)
        Me.Panel11.Controls.Add(Me.ComboBox31)
        Me.Panel11.Controls.Add(Me.ComboBox30)
        Me.Panel11.Controls.Add(Me.Label65)
        Me.Panel11.Controls.Add(Me.Label64)
        Me.Panel11.Controls.Add(Me.ComboBox29)
        Me.Panel11.Controls.Add(Me.TextBox23)
        Me.Panel11.Controls.Add(Me.HScrollBar4)
        Me.Panel11.Controls.Add(Me.ComboBox28)
        Me.Panel11.Controls.Add(Me.HScrollBar3)
        Me.Panel11.Location = New System.Drawing.Point(5, 828)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(257, 282)
        Me.Panel11.TabIndex = 141
        'TextBox25
        Me.TextBox25.Enabled = False
        Me.TextBox25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox25.Location = New System.Drawing.Point(198, 249)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(46, 19)
        Me.TextBox25.TabIndex = 171
        Me.TextBox25.TabStop = False
        Me.TextBox25.Text = "100"
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label67
        Me.Label67.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Silver
        Me.Label67.Location = New System.Drawing.Point(11, 251)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(113, 19)
        Me.Label67.TabIndex = 170
        Me.Label67.Text = "縦伸ばし ％"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label66
        Me.Label66.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Silver
        Me.Label66.Location = New System.Drawing.Point(11, 185)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(113, 19)
        Me.Label66.TabIndex = 169
        Me.Label66.Text = "回転"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TextBox24
        Me.TextBox24.Enabled = False
        Me.TextBox24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox24.Location = New System.Drawing.Point(199, 224)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(46, 19)
        Me.TextBox24.TabIndex = 168
        Me.TextBox24.TabStop = False
        Me.TextBox24.Text = "0"
        Me.TextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'HScrollBar5
        Me.HScrollBar5.Enabled = False
        Me.HScrollBar5.Location = New System.Drawing.Point(11, 204)
        Me.HScrollBar5.Maximum = 368
        Me.HScrollBar5.Name = "HScrollBar5"
        Me.HScrollBar5.Size = New System.Drawing.Size(233, 17)
        Me.HScrollBar5.TabIndex = 167
        'ComboBox33
        Me.ComboBox33.BackColor = System.Drawing.Color.White
        Me.ComboBox33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox33.FormattingEnabled = True
        Me.ComboBox33.Items.AddRange(New Object() {"普通", "折り返し"})
        Me.ComboBox33.Location = New System.Drawing.Point(126, 156)
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox33.TabIndex = 166
        Me.ComboBox33.TabStop = False
        'ComboBox32
        Me.ComboBox32.BackColor = System.Drawing.Color.White
        Me.ComboBox32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox32.FormattingEnabled = True
        Me.ComboBox32.Items.AddRange(New Object() {"普通", "折り返し"})
        Me.ComboBox32.Location = New System.Drawing.Point(126, 76)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox32.TabIndex = 165
        Me.ComboBox32.TabStop = False
        'TextBox22
        Me.TextBox22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox22.Location = New System.Drawing.Point(199, 50)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(46, 19)
        Me.TextBox22.TabIndex = 111
        Me.TextBox22.TabStop = False
        Me.TextBox22.Text = "0"
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'ComboBox31
        Me.ComboBox31.BackColor = System.Drawing.Color.White
        Me.ComboBox31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox31.FormattingEnabled = True
        Me.ComboBox31.Items.AddRange(New Object() {"←", "→"})
        Me.ComboBox31.Location = New System.Drawing.Point(126, 130)
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox31.TabIndex = 164
        Me.ComboBox31.TabStop = False
        'ComboBox30
        Me.ComboBox30.BackColor = System.Drawing.Color.White
        Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox30.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox30.FormattingEnabled = True
        Me.ComboBox30.Items.AddRange(New Object() {"↑", "↓"})
        Me.ComboBox30.Location = New System.Drawing.Point(126, 50)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox30.TabIndex = 163
        Me.ComboBox30.TabStop = False
        'Label65
        Me.Label65.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(12, 91)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(113, 19)
        Me.Label65.TabIndex = 162
        Me.Label65.Text = "Y"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label64
        Me.Label64.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(12, 10)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(113, 19)
        Me.Label64.TabIndex = 161
        Me.Label64.Text = "X"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ComboBox29
        Me.ComboBox29.BackColor = System.Drawing.Color.White
        Me.ComboBox29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox29.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox29.FormattingEnabled = True
        Me.ComboBox29.Items.AddRange(New Object() {"上寄せ", "中央寄せ", "下寄せ"})
        Me.ComboBox29.Location = New System.Drawing.Point(12, 130)
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.Size = New System.Drawing.Size(108, 20)
        Me.ComboBox29.TabIndex = 113
        Me.ComboBox29.TabStop = False
        'TextBox23
        Me.TextBox23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox23.Location = New System.Drawing.Point(200, 130)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(46, 19)
        Me.TextBox23.TabIndex = 112
        Me.TextBox23.TabStop = False
        Me.TextBox23.Text = "0"
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'HScrollBar4
        Me.HScrollBar4.Location = New System.Drawing.Point(12, 110)
        Me.HScrollBar4.Maximum = 109
        Me.HScrollBar4.Name = "HScrollBar4"
        Me.HScrollBar4.Size = New System.Drawing.Size(233, 17)
        Me.HScrollBar4.TabIndex = 111
        'ComboBox28
        Me.ComboBox28.BackColor = System.Drawing.Color.White
        Me.ComboBox28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox28.FormattingEnabled = True
        Me.ComboBox28.Items.AddRange(New Object() {"左寄せ", "中央寄せ", "右寄せ"})
        Me.ComboBox28.Location = New System.Drawing.Point(12, 49)
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(108, 20)
        Me.ComboBox28.TabIndex = 110
        Me.ComboBox28.TabStop = False
        'HScrollBar3
        Me.HScrollBar3.Location = New System.Drawing.Point(12, 29)
        Me.HScrollBar3.Maximum = 109
        Me.HScrollBar3.Name = "HScrollBar3"
        Me.HScrollBar3.Size = New System.Drawing.Size(233, 17)
        Me.HScrollBar3.TabIndex = 0
        'Label48
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(990, 51)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(131, 12)
        Me.Label48.TabIndex = 147
        Me.Label48.Text = "▼ より高度な装飾設定"
        'Label50
        Me.Label50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(986, 400)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(135, 19)
        Me.Label50.TabIndex = 148
        Me.Label50.Text = "プレビュー画面拡大率"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label47
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(987, 458)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(101, 19)
        Me.Label47.TabIndex = 145
        Me.Label47.Text = "座標"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        'Panel9
        Me.Panel9.AutoScroll = True
        Me.Panel9.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.CheckBox13)
        Me.Panel9.Controls.Add(Me.Button41)
        Me.Panel9.Controls.Add(Me.Button40)
        Me.Panel9.Controls.Add(Me.Button39)
        Me.Panel9.Controls.Add(Me.Button38)
        Me.Panel9.Controls.Add(Me.Button37)
        Me.Panel9.Controls.Add(Me.Button36)
        Me.Panel9.Controls.Add(Me.Label59)
        Me.Panel9.Controls.Add(Me.Label56)
        Me.Panel9.Controls.Add(Me.TextBox16)
        Me.Panel9.Controls.Add(Me.Label31)
        Me.Panel9.Controls.Add(Me.ComboBox25)
        Me.Panel9.Controls.Add(Me.TextBox7)
        Me.Panel9.Controls.Add(Me.Label27)
        Me.Panel9.Controls.Add(Me.Button8)
        Me.Panel9.Controls.Add(Me.Button7)
        Me.Panel9.Controls.Add(Me.Button17)
        Me.Panel9.Controls.Add(Me.Button16)
        Me.Panel9.Controls.Add(Me.ComboBox22)
        Me.Panel9.Controls.Add(Me.Button22)
        Me.Panel9.Controls.Add(Me.Label26)
        Me.Panel9.Controls.Add(Me.Label51)
        Me.Panel9.Controls.Add(Me.TextBox6)
        Me.Panel9.Controls.Add(Me.Button15)
        Me.Panel9.Controls.Add(Me.TextBox15)
        Me.Panel9.Controls.Add(Me.Label25)
        Me.Panel9.Controls.Add(Me.Button18)
        Me.Panel9.Controls.Add(Me.Label24)
        Me.Panel9.Controls.Add(Me.PictureBox45)
        Me.Panel9.Location = New System.Drawing.Point(994, 6)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(293, 202)
        Me.Panel9.TabIndex = 149
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(11, 88)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(39, 12)
        Me.Label59.TabIndex = 126
        Me.Label59.Text = "パレット"
        'Label56
        Me.Label56.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(12, 267)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(53, 20)
        Me.Label56.TabIndex = 124
        Me.Label56.Text = "行間調整"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.BottomRight
        'TextBox16
        Me.TextBox16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox16.Location = New System.Drawing.Point(69, 271)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(38, 19)
        Me.TextBox16.TabIndex = 123
        Me.TextBox16.TabStop = False
        Me.TextBox16.Text = "30"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label51
        Me.Label51.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(150, 172)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(73, 20)
        Me.Label51.TabIndex = 121
        Me.Label51.Text = "X座標調整"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.BottomRight
        'TextBox15
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox15.Location = New System.Drawing.Point(225, 177)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(38, 19)
        Me.TextBox15.TabIndex = 120
        Me.TextBox15.TabStop = False
        Me.TextBox15.Text = "0"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label24
        Me.Label24.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(7, 145)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 20)
        Me.Label24.TabIndex = 119
        Me.Label24.Text = "横位置"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.BottomRight
        'PictureBox45
        Me.PictureBox45.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PictureBox45.Location = New System.Drawing.Point(6, 132)
        Me.PictureBox45.Name = "PictureBox45"
        Me.PictureBox45.Size = New System.Drawing.Size(263, 161)
        Me.PictureBox45.TabIndex = 122
        Me.PictureBox45.TabStop = False
        'PictureBox44
        Me.PictureBox44.BackColor = System.Drawing.Color.LightGray
        Me.PictureBox44.Location = New System.Drawing.Point(1, 159)
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.Size = New System.Drawing.Size(286, 98)
        Me.PictureBox44.TabIndex = 151
        Me.PictureBox44.TabStop = False
        'Label55
        Me.Label55.BackColor = System.Drawing.SystemColors.Control
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(512, 159)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(174, 25)
        Me.Label55.TabIndex = 123
        Me.Label55.Text = "保存済テロップテキストの修正"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'PictureBox47
        Me.PictureBox47.BackColor = System.Drawing.Color.Silver
        Me.PictureBox47.Location = New System.Drawing.Point(474, 263)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(230, 88)
        Me.PictureBox47.TabIndex = 153
        Me.PictureBox47.TabStop = False
        'PictureBox48
        Me.PictureBox48.BackColor = System.Drawing.Color.LightGray
        Me.PictureBox48.Location = New System.Drawing.Point(474, 270)
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.Size = New System.Drawing.Size(230, 78)
        Me.PictureBox48.TabIndex = 154
        Me.PictureBox48.TabStop = False
        'PictureBox49
        Me.PictureBox49.BackColor = System.Drawing.Color.Silver
        Me.PictureBox49.Location = New System.Drawing.Point(946, 263)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(230, 88)
        Me.PictureBox49.TabIndex = 155
        Me.PictureBox49.TabStop = False
        'PictureBox50
        Me.PictureBox50.BackColor = System.Drawing.Color.LightGray
        Me.PictureBox50.Location = New System.Drawing.Point(946, 270)
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.Size = New System.Drawing.Size(230, 78)
        Me.PictureBox50.TabIndex = 156
        Me.PictureBox50.TabStop = False
        'PictureBox51
        Me.PictureBox51.BackColor = System.Drawing.Color.Silver
        Me.PictureBox51.Location = New System.Drawing.Point(2, 263)
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.Size = New System.Drawing.Size(230, 88)
        Me.PictureBox51.TabIndex = 157
        Me.PictureBox51.TabStop = False
        'PictureBox46
        Me.PictureBox46.BackColor = System.Drawing.Color.Silver
        Me.PictureBox46.Location = New System.Drawing.Point(238, 264)
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.Size = New System.Drawing.Size(230, 88)
        Me.PictureBox46.TabIndex = 158
        Me.PictureBox46.TabStop = False
        'PictureBox52
        Me.PictureBox52.BackColor = System.Drawing.Color.Silver
        Me.PictureBox52.Location = New System.Drawing.Point(710, 263)
        Me.PictureBox52.Name = "PictureBox52"
        Me.PictureBox52.Size = New System.Drawing.Size(230, 88)
        Me.PictureBox52.TabIndex = 159
        Me.PictureBox52.TabStop = False
        'PictureBox53
        Me.PictureBox53.Location = New System.Drawing.Point(1157, 1)
        Me.PictureBox53.Name = "PictureBox53"
        Me.PictureBox53.Size = New System.Drawing.Size(42, 50)
        Me.PictureBox53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox53.TabIndex = 160
        Me.PictureBox53.TabStop = False
        Me.PictureBox53.Visible = False
        'PictureBox54
        Me.PictureBox54.Location = New System.Drawing.Point(1163, 1)
        Me.PictureBox54.Name = "PictureBox54"
        Me.PictureBox54.Size = New System.Drawing.Size(42, 50)
        Me.PictureBox54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox54.TabIndex = 161
        Me.PictureBox54.TabStop = False
        Me.PictureBox54.Visible = False
        'PictureBox55
        Me.PictureBox55.Location = New System.Drawing.Point(1171, 1)
        Me.PictureBox55.Name = "PictureBox55"
        Me.PictureBox55.Size = New System.Drawing.Size(42, 50)
        Me.PictureBox55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox55.TabIndex = 162
        Me.PictureBox55.TabStop = False
        Me.PictureBox55.Visible = False
        'PictureBox56
        Me.PictureBox56.Location = New System.Drawing.Point(1168, -6)
        Me.PictureBox56.Name = "PictureBox56"
        Me.PictureBox56.Size = New System.Drawing.Size(42, 50)
        Me.PictureBox56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox56.TabIndex = 163
        Me.PictureBox56.TabStop = False
        Me.PictureBox56.Visible = False
        'TextBox19
        Me.TextBox19.Location = New System.Drawing.Point(1188, 492)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(57, 19)
        Me.TextBox19.TabIndex = 165
        Me.TextBox19.TabStop = False
        'Label61
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(1086, 486)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(94, 28)
        Me.Label61.TabIndex = 166
        Me.Label61.Text = "ファイル名" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "先頭文字追加"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.BottomRight
        'PictureBox58
        Me.PictureBox58.Location = New System.Drawing.Point(1192, 1)
        Me.PictureBox58.Name = "PictureBox58"
        Me.PictureBox58.Size = New System.Drawing.Size(46, 50)
        Me.PictureBox58.TabIndex = 169
        Me.PictureBox58.TabStop = False
        Me.PictureBox58.Visible = False
        'Label58
        Me.Label58.BackColor = System.Drawing.SystemColors.Control
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(294, 159)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(193, 21)
        Me.Label58.TabIndex = 171
        Me.Label58.Text = "メッセージボックス"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label62
        Me.Label62.BackColor = System.Drawing.Color.LightGray
        Me.Label62.Location = New System.Drawing.Point(6, 166)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(84, 16)
        Me.Label62.TabIndex = 172
        Me.Label62.Text = "装飾名設定"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'RichTextBox3
        Me.RichTextBox3.BackColor = System.Drawing.Color.Red
        Me.RichTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox3.Location = New System.Drawing.Point(1043, 216)
        Me.RichTextBox3.MaxLength = 0
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox3.Size = New System.Drawing.Size(54, 25)
        Me.RichTextBox3.TabIndex = 123
        Me.RichTextBox3.Text = ""
        Me.RichTextBox3.Visible = False
        Me.RichTextBox3.ZoomFactor = 2.0!
        'Panel10
        Me.Panel10.AutoScroll = True
        Me.Panel10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel10.Controls.Add(Me.Button49)
        Me.Panel10.Controls.Add(Me.Label60)
        Me.Panel10.Controls.Add(Me.PictureBox56)
        Me.Panel10.Controls.Add(Me.PictureBox55)
        Me.Panel10.Controls.Add(Me.PictureBox54)
        Me.Panel10.Controls.Add(Me.PictureBox53)
        Me.Panel10.Controls.Add(Me.Label48)
        Me.Panel10.Controls.Add(Me.PictureBox35)
        Me.Panel10.Controls.Add(Me.PictureBox34)
        Me.Panel10.Controls.Add(Me.PictureBox3)
        Me.Panel10.Controls.Add(Me.PictureBox58)
        Me.Panel10.Controls.Add(Me.Button42)
        Me.Panel10.Controls.Add(Me.PictureBox10)
        Me.Panel10.Controls.Add(Me.PictureBox7)
        Me.Panel10.Controls.Add(Me.Label61)
        Me.Panel10.Controls.Add(Me.TextBox19)
        Me.Panel10.Controls.Add(Me.PictureBox18)
        Me.Panel10.Controls.Add(Me.PictureBox21)
        Me.Panel10.Controls.Add(Me.Panel2)
        Me.Panel10.Controls.Add(Me.Button9)
        Me.Panel10.Controls.Add(Me.Button14)
        Me.Panel10.Controls.Add(Me.Button10)
        Me.Panel10.Controls.Add(Me.PictureBox2)
        Me.Panel10.Controls.Add(Me.Button27)
        Me.Panel10.Controls.Add(Me.ComboBox26)
        Me.Panel10.Controls.Add(Me.Label37)
        Me.Panel10.Controls.Add(Me.Button26)
        Me.Panel10.Controls.Add(Me.PictureBox33)
        Me.Panel10.Controls.Add(Me.Button12)
        Me.Panel10.Controls.Add(Me.Label47)
        Me.Panel10.Controls.Add(Me.Label50)
        Me.Panel10.Controls.Add(Me.Panel8)
        Me.Panel10.Controls.Add(Me.Label16)
        Me.Panel10.Controls.Add(Me.Button11)
        Me.Panel10.Location = New System.Drawing.Point(1, 354)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1290, 558)
        Me.Panel10.TabIndex = 179
        'Button49
        Me.Button49.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button49.Location = New System.Drawing.Point(1174, 19)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(94, 24)
        Me.Button49.TabIndex = 170
        Me.Button49.Text = "透過動画化"
        Me.Button49.UseVisualStyleBackColor = True
        'CheckBox14
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.BackColor = System.Drawing.Color.LightGray
        Me.CheckBox14.Checked = True
        Me.CheckBox14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox14.Location = New System.Drawing.Point(1182, 280)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(106, 16)
        Me.CheckBox14.TabIndex = 181
        Me.CheckBox14.TabStop = False
        Me.CheckBox14.Text = "アンチエイリアス有"
        Me.CheckBox14.UseVisualStyleBackColor = False
        'Form1
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1292, 916)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.CheckBox14)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.PictureBox22)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.RichTextBox3)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.CheckBox12)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.CheckBox11)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.PictureBox44)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.PictureBox20)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.ComboBox19)
        Me.Controls.Add(Me.ComboBox20)
        Me.Controls.Add(Me.ComboBox21)
        Me.Controls.Add(Me.ComboBox16)
        Me.Controls.Add(Me.ComboBox17)
        Me.Controls.Add(Me.ComboBox18)
        Me.Controls.Add(Me.ComboBox13)
        Me.Controls.Add(Me.ComboBox14)
        Me.Controls.Add(Me.ComboBox15)
        Me.Controls.Add(Me.ComboBox10)
        Me.Controls.Add(Me.ComboBox11)
        Me.Controls.Add(Me.ComboBox12)
        Me.Controls.Add(Me.ComboBox9)
        Me.Controls.Add(Me.ComboBox8)
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.PictureBox47)
        Me.Controls.Add(Me.PictureBox48)
        Me.Controls.Add(Me.PictureBox49)
        Me.Controls.Add(Me.PictureBox50)
        Me.Controls.Add(Me.PictureBox51)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.PictureBox46)
        Me.Controls.Add(Me.PictureBox52)
        Me.Controls.Add(Me.PictureBox23)
        Me.Controls.Add(Me.Button43)
        Me.Controls.Add(Me.Button44)
        Me.Controls.Add(Me.Button45)
        Me.Controls.Add(Me.Button46)
        Me.Controls.Add(Me.Button47)
        Me.Controls.Add(Me.Button48)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "判太ふちどりん"
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox58, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

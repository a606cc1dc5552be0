Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lb_time2 = New System.Windows.Forms.Label()
        Me.Tx_DKname2 = New System.Windows.Forms.TextBox()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.DK_5_5 = New System.Windows.Forms.TextBox()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.DK_4_5 = New System.Windows.Forms.TextBox()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.DK_3_5 = New System.Windows.Forms.TextBox()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.DK_2_5 = New System.Windows.Forms.TextBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.DK_1_5 = New System.Windows.Forms.TextBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.DK_5_4 = New System.Windows.Forms.TextBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.DK_4_4 = New System.Windows.Forms.TextBox()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.DK_3_4 = New System.Windows.Forms.TextBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.DK_2_4 = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.DK_1_4 = New System.Windows.Forms.TextBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.DK_5_3 = New System.Windows.Forms.TextBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.DK_4_3 = New System.Windows.Forms.TextBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.DK_3_3 = New System.Windows.Forms.TextBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.DK_2_3 = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.DK_1_3 = New System.Windows.Forms.TextBox()
        Me.Lb_time1 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.DK_5_2 = New System.Windows.Forms.TextBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.DK_4_2 = New System.Windows.Forms.TextBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.DK_3_2 = New System.Windows.Forms.TextBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.DK_2_2 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DK_1_2 = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.DK_5_1 = New System.Windows.Forms.TextBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.DK_4_1 = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.DK_3_1 = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.DK_2_1 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DK_1_1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Timer1_Zikoku = New System.Windows.Forms.Timer(Me.components)
        Me.sp_a = New System.Windows.Forms.Label()
        Me.sp_b = New System.Windows.Forms.Label()
        Me.DK_C1a = New System.Windows.Forms.Label()
        Me.DK_C1b = New System.Windows.Forms.Label()
        Me.DK_List = New System.Windows.Forms.ListBox()
        Me.Lb_zikoku = New System.Windows.Forms.Label()
        Me.Bt_DKList = New System.Windows.Forms.Button()
        Me.LB_T4 = New System.Windows.Forms.Label()
        Me.Timer2_Zikoku = New System.Windows.Forms.Timer(Me.components)
        Me.DKF_B1 = New System.Windows.Forms.Label()
        Me.DK_aF1 = New System.Windows.Forms.Label()
        Me.DK_aF2 = New System.Windows.Forms.Label()
        Me.DK_aF3 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Bt_zidou = New System.Windows.Forms.Button()
        Me.F_zidou = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.COM_Bt = New System.Windows.Forms.Button()
        Me.Com_Tx = New System.Windows.Forms.TextBox()
        Me.COM_List = New System.Windows.Forms.ListBox()
        Me.Timer3_COM = New System.Windows.Forms.Timer(Me.components)
        Me.Lb_COM1 = New System.Windows.Forms.Label()
        Me.Lb_COM2 = New System.Windows.Forms.Label()
        Me.Timer4_USART = New System.Windows.Forms.Timer(Me.components)
        Me.Lb_COM3 = New System.Windows.Forms.Label()
        Me.COM_C1 = New System.Windows.Forms.Label()
        Me.COM_F1 = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.F_Tx1 = New System.Windows.Forms.Label()
        Me.Poi_1 = New System.Windows.Forms.Label()
        Me.Poi_2 = New System.Windows.Forms.Label()
        Me.Poi_3 = New System.Windows.Forms.Label()
        Me.Rbit11_2 = New System.Windows.Forms.Label()
        Me.P_Move = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.F_Rx1 = New System.Windows.Forms.Label()
        Me.F_Rx2 = New System.Windows.Forms.Label()
        Me.RxData11 = New System.Windows.Forms.Label()
        Me.Henkan2_in = New System.Windows.Forms.Label()
        Me.TxData11_2 = New System.Windows.Forms.Label()
        Me.Henkan2_out = New System.Windows.Forms.Label()
        Me.bit_S1 = New System.Windows.Forms.Label()
        Me.bit_S2 = New System.Windows.Forms.Label()
        Me.P_S1 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.P_S2 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.RxData12 = New System.Windows.Forms.Label()
        Me.RxData13 = New System.Windows.Forms.Label()
        Me.Lb_PWM_C = New System.Windows.Forms.Label()
        Me.Lb_PWM_a = New System.Windows.Forms.Label()
        Me.Lb_PWM_b = New System.Windows.Forms.Label()
        Me.Bt_PowUP = New System.Windows.Forms.Button()
        Me.Bt_PowDOWN = New System.Windows.Forms.Button()
        Me.Bt_PowFR = New System.Windows.Forms.Button()
        Me.Bt_PowSTOP = New System.Windows.Forms.Button()
        Me.Bt_P2a = New System.Windows.Forms.Button()
        Me.Bt_P2b = New System.Windows.Forms.Button()
        Me.Bt_P1a = New System.Windows.Forms.Button()
        Me.Bt_P1b = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.P_RFb = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.P_RFa = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.CBox3 = New System.Windows.Forms.ComboBox()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Tx_PowD = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CBox2 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CBox10 = New System.Windows.Forms.ComboBox()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Tx_Hz02 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Bt_HZ6 = New System.Windows.Forms.Button()
        Me.Bt_HZ1 = New System.Windows.Forms.Button()
        Me.Bt_HZ5 = New System.Windows.Forms.Button()
        Me.Bt_HZ2 = New System.Windows.Forms.Button()
        Me.Bt_HZ4 = New System.Windows.Forms.Button()
        Me.Bt_HZ3 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Au_Tx2 = New System.Windows.Forms.TextBox()
        Me.Au_Tx3 = New System.Windows.Forms.TextBox()
        Me.Au_Tx1 = New System.Windows.Forms.TextBox()
        Me.Tx_PGok = New System.Windows.Forms.TextBox()
        Me.Tx_Program = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Tx_zidou = New System.Windows.Forms.TextBox()
        Me.bit4_0 = New System.Windows.Forms.Label()
        Me.bit4_1 = New System.Windows.Forms.Label()
        Me.bit4_2 = New System.Windows.Forms.Label()
        Me.bit4_3 = New System.Windows.Forms.Label()
        Me.bit4_4 = New System.Windows.Forms.Label()
        Me.Reset1 = New System.Windows.Forms.Label()
        Me.bit4_5 = New System.Windows.Forms.Label()
        Me.F_Pow1 = New System.Windows.Forms.Label()
        Me.Timer5_Pow = New System.Windows.Forms.Timer(Me.components)
        Me.Lb_PowUP = New System.Windows.Forms.Label()
        Me.Lb_PowDOWN = New System.Windows.Forms.Label()
        Me.Lb_PowA = New System.Windows.Forms.Label()
        Me.DK_aF4 = New System.Windows.Forms.Label()
        Me.DK_aF5 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Timer6_Tx = New System.Windows.Forms.Timer(Me.components)
        Me.Lb_PowB = New System.Windows.Forms.Label()
        Me.bit4_6 = New System.Windows.Forms.Label()
        Me.bit4_7 = New System.Windows.Forms.Label()
        Me.Lb_Data4 = New System.Windows.Forms.Label()
        Me.Tx_Auto1 = New System.Windows.Forms.TextBox()
        Me.Auto_F1 = New System.Windows.Forms.Label()
        Me.TxD_1_5 = New System.Windows.Forms.Label()
        Me.Au_ok = New System.Windows.Forms.Label()
        Me.Pro_a = New System.Windows.Forms.Label()
        Me.Pro_b = New System.Windows.Forms.Label()
        Me.Au_PGNo1 = New System.Windows.Forms.Label()
        Me.Au_C1 = New System.Windows.Forms.Label()
        Me.au_pf = New System.Windows.Forms.Label()
        Me.AutoStartF = New System.Windows.Forms.Label()
        Me.Au_Cnt1 = New System.Windows.Forms.Label()
        Me.Au_F1 = New System.Windows.Forms.Label()
        Me.DK1a = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ChBox1 = New System.Windows.Forms.CheckBox()
        Me.Au_music = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.P_Move.SuspendLayout()
        Me.P_S1.SuspendLayout()
        Me.P_S2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.P_RFb.SuspendLayout()
        Me.P_RFa.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel27)
        Me.Panel1.Controls.Add(Me.Tx_DKname2)
        Me.Panel1.Controls.Add(Me.Panel26)
        Me.Panel1.Controls.Add(Me.Panel25)
        Me.Panel1.Controls.Add(Me.Panel24)
        Me.Panel1.Controls.Add(Me.Panel23)
        Me.Panel1.Controls.Add(Me.Panel10)
        Me.Panel1.Controls.Add(Me.Panel22)
        Me.Panel1.Controls.Add(Me.Panel21)
        Me.Panel1.Controls.Add(Me.Panel20)
        Me.Panel1.Controls.Add(Me.Panel19)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel18)
        Me.Panel1.Controls.Add(Me.Panel17)
        Me.Panel1.Controls.Add(Me.Panel16)
        Me.Panel1.Controls.Add(Me.Panel15)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Lb_time1)
        Me.Panel1.Controls.Add(Me.Panel14)
        Me.Panel1.Controls.Add(Me.Panel13)
        Me.Panel1.Controls.Add(Me.Panel12)
        Me.Panel1.Controls.Add(Me.Panel11)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1160, 380)
        Me.Panel1.TabIndex = 0
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.Silver
        Me.Panel27.Controls.Add(Me.Panel28)
        Me.Panel27.ForeColor = System.Drawing.Color.Silver
        Me.Panel27.Location = New System.Drawing.Point(1040, 20)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(80, 60)
        Me.Panel27.TabIndex = 7
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel28.Controls.Add(Me.Label1)
        Me.Panel28.Controls.Add(Me.Lb_time2)
        Me.Panel28.Location = New System.Drawing.Point(2, 2)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(76, 56)
        Me.Panel28.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "現在時刻"
        '
        'Lb_time2
        '
        Me.Lb_time2.AutoSize = True
        Me.Lb_time2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lb_time2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Lb_time2.Location = New System.Drawing.Point(7, 25)
        Me.Lb_time2.Name = "Lb_time2"
        Me.Lb_time2.Size = New System.Drawing.Size(63, 24)
        Me.Lb_time2.TabIndex = 1
        Me.Lb_time2.Text = "00:00"
        '
        'Tx_DKname2
        '
        Me.Tx_DKname2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Tx_DKname2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tx_DKname2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_DKname2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Tx_DKname2.Location = New System.Drawing.Point(40, 20)
        Me.Tx_DKname2.Name = "Tx_DKname2"
        Me.Tx_DKname2.Size = New System.Drawing.Size(1080, 29)
        Me.Tx_DKname2.TabIndex = 13
        Me.Tx_DKname2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel26.Controls.Add(Me.DK_5_5)
        Me.Panel26.Location = New System.Drawing.Point(806, 306)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(314, 46)
        Me.Panel26.TabIndex = 6
        '
        'DK_5_5
        '
        Me.DK_5_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_5_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_5_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_5_5.ForeColor = System.Drawing.Color.Silver
        Me.DK_5_5.Location = New System.Drawing.Point(7, 11)
        Me.DK_5_5.Name = "DK_5_5"
        Me.DK_5_5.Size = New System.Drawing.Size(300, 24)
        Me.DK_5_5.TabIndex = 1
        Me.DK_5_5.Text = "● まもなく発車します"
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel25.Controls.Add(Me.DK_4_5)
        Me.Panel25.Location = New System.Drawing.Point(806, 252)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(314, 46)
        Me.Panel25.TabIndex = 6
        '
        'DK_4_5
        '
        Me.DK_4_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_4_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_4_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_4_5.ForeColor = System.Drawing.Color.Silver
        Me.DK_4_5.Location = New System.Drawing.Point(7, 11)
        Me.DK_4_5.Name = "DK_4_5"
        Me.DK_4_5.Size = New System.Drawing.Size(300, 24)
        Me.DK_4_5.TabIndex = 1
        Me.DK_4_5.Text = "● まもなく発車します"
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel24.Controls.Add(Me.DK_3_5)
        Me.Panel24.Location = New System.Drawing.Point(806, 198)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(314, 46)
        Me.Panel24.TabIndex = 6
        '
        'DK_3_5
        '
        Me.DK_3_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_3_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_3_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_3_5.ForeColor = System.Drawing.Color.Silver
        Me.DK_3_5.Location = New System.Drawing.Point(7, 11)
        Me.DK_3_5.Name = "DK_3_5"
        Me.DK_3_5.Size = New System.Drawing.Size(300, 24)
        Me.DK_3_5.TabIndex = 1
        Me.DK_3_5.Text = "● まもなく発車します"
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel23.Controls.Add(Me.DK_2_5)
        Me.Panel23.Location = New System.Drawing.Point(806, 144)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(314, 46)
        Me.Panel23.TabIndex = 6
        '
        'DK_2_5
        '
        Me.DK_2_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_2_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_2_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_2_5.ForeColor = System.Drawing.Color.Silver
        Me.DK_2_5.Location = New System.Drawing.Point(7, 11)
        Me.DK_2_5.Name = "DK_2_5"
        Me.DK_2_5.Size = New System.Drawing.Size(300, 24)
        Me.DK_2_5.TabIndex = 1
        Me.DK_2_5.Text = "● まもなく発車します"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel10.Controls.Add(Me.DK_1_5)
        Me.Panel10.Location = New System.Drawing.Point(806, 90)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(314, 46)
        Me.Panel10.TabIndex = 6
        '
        'DK_1_5
        '
        Me.DK_1_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_1_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_1_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_1_5.ForeColor = System.Drawing.Color.Silver
        Me.DK_1_5.Location = New System.Drawing.Point(7, 11)
        Me.DK_1_5.Name = "DK_1_5"
        Me.DK_1_5.Size = New System.Drawing.Size(300, 24)
        Me.DK_1_5.TabIndex = 1
        Me.DK_1_5.Text = "● まもなく発車します"
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel22.Controls.Add(Me.DK_5_4)
        Me.Panel22.Location = New System.Drawing.Point(712, 306)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(84, 46)
        Me.Panel22.TabIndex = 5
        '
        'DK_5_4
        '
        Me.DK_5_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_5_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_5_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_5_4.ForeColor = System.Drawing.Color.Silver
        Me.DK_5_4.Location = New System.Drawing.Point(7, 7)
        Me.DK_5_4.Name = "DK_5_4"
        Me.DK_5_4.Size = New System.Drawing.Size(70, 32)
        Me.DK_5_4.TabIndex = 1
        Me.DK_5_4.Text = "22"
        Me.DK_5_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel21.Controls.Add(Me.DK_4_4)
        Me.Panel21.Location = New System.Drawing.Point(712, 252)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(84, 46)
        Me.Panel21.TabIndex = 5
        '
        'DK_4_4
        '
        Me.DK_4_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_4_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_4_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_4_4.ForeColor = System.Drawing.Color.Silver
        Me.DK_4_4.Location = New System.Drawing.Point(7, 7)
        Me.DK_4_4.Name = "DK_4_4"
        Me.DK_4_4.Size = New System.Drawing.Size(70, 32)
        Me.DK_4_4.TabIndex = 1
        Me.DK_4_4.Text = "22"
        Me.DK_4_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel20.Controls.Add(Me.DK_3_4)
        Me.Panel20.Location = New System.Drawing.Point(712, 198)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(84, 46)
        Me.Panel20.TabIndex = 5
        '
        'DK_3_4
        '
        Me.DK_3_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_3_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_3_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_3_4.ForeColor = System.Drawing.Color.Silver
        Me.DK_3_4.Location = New System.Drawing.Point(7, 7)
        Me.DK_3_4.Name = "DK_3_4"
        Me.DK_3_4.Size = New System.Drawing.Size(70, 32)
        Me.DK_3_4.TabIndex = 1
        Me.DK_3_4.Text = "22"
        Me.DK_3_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel19.Controls.Add(Me.DK_2_4)
        Me.Panel19.Location = New System.Drawing.Point(712, 144)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(84, 46)
        Me.Panel19.TabIndex = 5
        '
        'DK_2_4
        '
        Me.DK_2_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_2_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_2_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_2_4.ForeColor = System.Drawing.Color.Silver
        Me.DK_2_4.Location = New System.Drawing.Point(7, 7)
        Me.DK_2_4.Name = "DK_2_4"
        Me.DK_2_4.Size = New System.Drawing.Size(70, 32)
        Me.DK_2_4.TabIndex = 1
        Me.DK_2_4.Text = "22"
        Me.DK_2_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel5.Controls.Add(Me.DK_1_4)
        Me.Panel5.Location = New System.Drawing.Point(712, 90)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(84, 46)
        Me.Panel5.TabIndex = 5
        '
        'DK_1_4
        '
        Me.DK_1_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_1_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_1_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_1_4.ForeColor = System.Drawing.Color.Silver
        Me.DK_1_4.Location = New System.Drawing.Point(7, 7)
        Me.DK_1_4.Name = "DK_1_4"
        Me.DK_1_4.Size = New System.Drawing.Size(70, 32)
        Me.DK_1_4.TabIndex = 1
        Me.DK_1_4.Text = "22"
        Me.DK_1_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel18.Controls.Add(Me.DK_5_3)
        Me.Panel18.Location = New System.Drawing.Point(538, 306)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(164, 46)
        Me.Panel18.TabIndex = 4
        '
        'DK_5_3
        '
        Me.DK_5_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_5_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_5_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_5_3.ForeColor = System.Drawing.Color.Silver
        Me.DK_5_3.Location = New System.Drawing.Point(7, 10)
        Me.DK_5_3.Name = "DK_5_3"
        Me.DK_5_3.Size = New System.Drawing.Size(150, 27)
        Me.DK_5_3.TabIndex = 1
        Me.DK_5_3.Text = "品川"
        Me.DK_5_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel17.Controls.Add(Me.DK_4_3)
        Me.Panel17.Location = New System.Drawing.Point(538, 252)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(164, 46)
        Me.Panel17.TabIndex = 4
        '
        'DK_4_3
        '
        Me.DK_4_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_4_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_4_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_4_3.ForeColor = System.Drawing.Color.Silver
        Me.DK_4_3.Location = New System.Drawing.Point(7, 10)
        Me.DK_4_3.Name = "DK_4_3"
        Me.DK_4_3.Size = New System.Drawing.Size(150, 27)
        Me.DK_4_3.TabIndex = 1
        Me.DK_4_3.Text = "品川"
        Me.DK_4_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel16.Controls.Add(Me.DK_3_3)
        Me.Panel16.Location = New System.Drawing.Point(538, 198)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(164, 46)
        Me.Panel16.TabIndex = 4
        '
        'DK_3_3
        '
        Me.DK_3_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_3_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_3_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_3_3.ForeColor = System.Drawing.Color.Silver
        Me.DK_3_3.Location = New System.Drawing.Point(7, 10)
        Me.DK_3_3.Name = "DK_3_3"
        Me.DK_3_3.Size = New System.Drawing.Size(150, 27)
        Me.DK_3_3.TabIndex = 1
        Me.DK_3_3.Text = "品川"
        Me.DK_3_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel15.Controls.Add(Me.DK_2_3)
        Me.Panel15.Location = New System.Drawing.Point(538, 144)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(164, 46)
        Me.Panel15.TabIndex = 4
        '
        'DK_2_3
        '
        Me.DK_2_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_2_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_2_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_2_3.ForeColor = System.Drawing.Color.Silver
        Me.DK_2_3.Location = New System.Drawing.Point(7, 10)
        Me.DK_2_3.Name = "DK_2_3"
        Me.DK_2_3.Size = New System.Drawing.Size(150, 27)
        Me.DK_2_3.TabIndex = 1
        Me.DK_2_3.Text = "品川"
        Me.DK_2_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel4.Controls.Add(Me.DK_1_3)
        Me.Panel4.Location = New System.Drawing.Point(538, 90)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(164, 46)
        Me.Panel4.TabIndex = 4
        '
        'DK_1_3
        '
        Me.DK_1_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_1_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_1_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_1_3.ForeColor = System.Drawing.Color.Silver
        Me.DK_1_3.Location = New System.Drawing.Point(7, 10)
        Me.DK_1_3.Name = "DK_1_3"
        Me.DK_1_3.Size = New System.Drawing.Size(150, 27)
        Me.DK_1_3.TabIndex = 1
        Me.DK_1_3.Text = "品川"
        Me.DK_1_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lb_time1
        '
        Me.Lb_time1.AutoSize = True
        Me.Lb_time1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lb_time1.ForeColor = System.Drawing.Color.Gray
        Me.Lb_time1.Location = New System.Drawing.Point(1066, 361)
        Me.Lb_time1.Name = "Lb_time1"
        Me.Lb_time1.Size = New System.Drawing.Size(53, 12)
        Me.Lb_time1.TabIndex = 1
        Me.Lb_time1.Text = "Lb_Time1"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel14.Controls.Add(Me.DK_5_2)
        Me.Panel14.Location = New System.Drawing.Point(414, 306)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(114, 46)
        Me.Panel14.TabIndex = 4
        '
        'DK_5_2
        '
        Me.DK_5_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_5_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_5_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_5_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DK_5_2.Location = New System.Drawing.Point(7, 7)
        Me.DK_5_2.Name = "DK_5_2"
        Me.DK_5_2.Size = New System.Drawing.Size(100, 32)
        Me.DK_5_2.TabIndex = 1
        Me.DK_5_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel13.Controls.Add(Me.DK_4_2)
        Me.Panel13.Location = New System.Drawing.Point(414, 252)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(114, 46)
        Me.Panel13.TabIndex = 4
        '
        'DK_4_2
        '
        Me.DK_4_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_4_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_4_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_4_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DK_4_2.Location = New System.Drawing.Point(7, 7)
        Me.DK_4_2.Name = "DK_4_2"
        Me.DK_4_2.Size = New System.Drawing.Size(100, 32)
        Me.DK_4_2.TabIndex = 1
        Me.DK_4_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel12.Controls.Add(Me.DK_3_2)
        Me.Panel12.Location = New System.Drawing.Point(414, 198)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(114, 46)
        Me.Panel12.TabIndex = 4
        '
        'DK_3_2
        '
        Me.DK_3_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_3_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_3_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_3_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DK_3_2.Location = New System.Drawing.Point(7, 7)
        Me.DK_3_2.Name = "DK_3_2"
        Me.DK_3_2.Size = New System.Drawing.Size(100, 32)
        Me.DK_3_2.TabIndex = 1
        Me.DK_3_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel11.Controls.Add(Me.DK_2_2)
        Me.Panel11.Location = New System.Drawing.Point(414, 144)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(114, 46)
        Me.Panel11.TabIndex = 4
        '
        'DK_2_2
        '
        Me.DK_2_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_2_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_2_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_2_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DK_2_2.Location = New System.Drawing.Point(7, 7)
        Me.DK_2_2.Name = "DK_2_2"
        Me.DK_2_2.Size = New System.Drawing.Size(100, 32)
        Me.DK_2_2.TabIndex = 1
        Me.DK_2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel3.Controls.Add(Me.DK_1_2)
        Me.Panel3.Location = New System.Drawing.Point(414, 90)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(114, 46)
        Me.Panel3.TabIndex = 4
        '
        'DK_1_2
        '
        Me.DK_1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_1_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_1_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DK_1_2.Location = New System.Drawing.Point(7, 7)
        Me.DK_1_2.Name = "DK_1_2"
        Me.DK_1_2.Size = New System.Drawing.Size(100, 32)
        Me.DK_1_2.TabIndex = 1
        Me.DK_1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel9.Controls.Add(Me.DK_5_1)
        Me.Panel9.Location = New System.Drawing.Point(40, 306)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(364, 46)
        Me.Panel9.TabIndex = 3
        '
        'DK_5_1
        '
        Me.DK_5_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_5_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_5_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_5_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.DK_5_1.Location = New System.Drawing.Point(7, 7)
        Me.DK_5_1.Name = "DK_5_1"
        Me.DK_5_1.Size = New System.Drawing.Size(350, 32)
        Me.DK_5_1.TabIndex = 1
        Me.DK_5_1.Text = "普通"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel8.Controls.Add(Me.DK_4_1)
        Me.Panel8.Location = New System.Drawing.Point(40, 252)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(364, 46)
        Me.Panel8.TabIndex = 3
        '
        'DK_4_1
        '
        Me.DK_4_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_4_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_4_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_4_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.DK_4_1.Location = New System.Drawing.Point(7, 7)
        Me.DK_4_1.Name = "DK_4_1"
        Me.DK_4_1.Size = New System.Drawing.Size(350, 32)
        Me.DK_4_1.TabIndex = 1
        Me.DK_4_1.Text = "普通"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel7.Controls.Add(Me.DK_3_1)
        Me.Panel7.Location = New System.Drawing.Point(40, 198)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(364, 46)
        Me.Panel7.TabIndex = 3
        '
        'DK_3_1
        '
        Me.DK_3_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_3_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_3_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_3_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.DK_3_1.Location = New System.Drawing.Point(7, 7)
        Me.DK_3_1.Name = "DK_3_1"
        Me.DK_3_1.Size = New System.Drawing.Size(350, 32)
        Me.DK_3_1.TabIndex = 1
        Me.DK_3_1.Text = "普通"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel6.Controls.Add(Me.DK_2_1)
        Me.Panel6.Location = New System.Drawing.Point(40, 144)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(364, 46)
        Me.Panel6.TabIndex = 3
        '
        'DK_2_1
        '
        Me.DK_2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_2_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_2_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_2_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.DK_2_1.Location = New System.Drawing.Point(7, 7)
        Me.DK_2_1.Name = "DK_2_1"
        Me.DK_2_1.Size = New System.Drawing.Size(350, 32)
        Me.DK_2_1.TabIndex = 1
        Me.DK_2_1.Text = "普通"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel2.Controls.Add(Me.DK_1_1)
        Me.Panel2.Location = New System.Drawing.Point(40, 90)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(364, 46)
        Me.Panel2.TabIndex = 3
        '
        'DK_1_1
        '
        Me.DK_1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DK_1_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DK_1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DK_1_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.DK_1_1.Location = New System.Drawing.Point(7, 7)
        Me.DK_1_1.Name = "DK_1_1"
        Me.DK_1_1.Size = New System.Drawing.Size(350, 32)
        Me.DK_1_1.TabIndex = 1
        Me.DK_1_1.Text = "普通"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(167, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(729, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 16)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "のりば"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Silver
        Me.Label5.Location = New System.Drawing.Point(597, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "行　先"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Silver
        Me.Label6.Location = New System.Drawing.Point(447, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "時　刻"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Silver
        Me.Label4.Location = New System.Drawing.Point(190, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "列 車 名"
        '
        'Timer1_Zikoku
        '
        Me.Timer1_Zikoku.Enabled = True
        '
        'sp_a
        '
        Me.sp_a.AutoSize = True
        Me.sp_a.Location = New System.Drawing.Point(886, 400)
        Me.sp_a.Name = "sp_a"
        Me.sp_a.Size = New System.Drawing.Size(27, 12)
        Me.sp_a.TabIndex = 2
        Me.sp_a.Text = "sp_a"
        '
        'sp_b
        '
        Me.sp_b.AutoSize = True
        Me.sp_b.Location = New System.Drawing.Point(853, 400)
        Me.sp_b.Name = "sp_b"
        Me.sp_b.Size = New System.Drawing.Size(27, 12)
        Me.sp_b.TabIndex = 2
        Me.sp_b.Text = "sp_b"
        '
        'DK_C1a
        '
        Me.DK_C1a.AutoSize = True
        Me.DK_C1a.Location = New System.Drawing.Point(930, 400)
        Me.DK_C1a.Name = "DK_C1a"
        Me.DK_C1a.Size = New System.Drawing.Size(44, 12)
        Me.DK_C1a.TabIndex = 2
        Me.DK_C1a.Text = "DK_C1a"
        '
        'DK_C1b
        '
        Me.DK_C1b.AutoSize = True
        Me.DK_C1b.Location = New System.Drawing.Point(980, 400)
        Me.DK_C1b.Name = "DK_C1b"
        Me.DK_C1b.Size = New System.Drawing.Size(44, 12)
        Me.DK_C1b.TabIndex = 2
        Me.DK_C1b.Text = "DK_C1b"
        '
        'DK_List
        '
        Me.DK_List.FormattingEnabled = True
        Me.DK_List.ItemHeight = 12
        Me.DK_List.Location = New System.Drawing.Point(10, 400)
        Me.DK_List.Name = "DK_List"
        Me.DK_List.Size = New System.Drawing.Size(100, 64)
        Me.DK_List.TabIndex = 15
        '
        'Lb_zikoku
        '
        Me.Lb_zikoku.AutoSize = True
        Me.Lb_zikoku.Location = New System.Drawing.Point(907, 422)
        Me.Lb_zikoku.Name = "Lb_zikoku"
        Me.Lb_zikoku.Size = New System.Drawing.Size(53, 12)
        Me.Lb_zikoku.TabIndex = 16
        Me.Lb_zikoku.Text = "Lb_zikoku"
        '
        'Bt_DKList
        '
        Me.Bt_DKList.Location = New System.Drawing.Point(10, 470)
        Me.Bt_DKList.Name = "Bt_DKList"
        Me.Bt_DKList.Size = New System.Drawing.Size(100, 20)
        Me.Bt_DKList.TabIndex = 17
        Me.Bt_DKList.Text = "時刻表リスト更新"
        Me.Bt_DKList.UseVisualStyleBackColor = True
        '
        'LB_T4
        '
        Me.LB_T4.AutoSize = True
        Me.LB_T4.Location = New System.Drawing.Point(966, 422)
        Me.LB_T4.Name = "LB_T4"
        Me.LB_T4.Size = New System.Drawing.Size(36, 12)
        Me.LB_T4.TabIndex = 18
        Me.LB_T4.Text = "LB_T4"
        '
        'Timer2_Zikoku
        '
        Me.Timer2_Zikoku.Enabled = True
        Me.Timer2_Zikoku.Interval = 1000
        '
        'DKF_B1
        '
        Me.DKF_B1.AutoSize = True
        Me.DKF_B1.Location = New System.Drawing.Point(856, 422)
        Me.DKF_B1.Name = "DKF_B1"
        Me.DKF_B1.Size = New System.Drawing.Size(45, 12)
        Me.DKF_B1.TabIndex = 18
        Me.DKF_B1.Text = "DKF_B1"
        '
        'DK_aF1
        '
        Me.DK_aF1.AutoSize = True
        Me.DK_aF1.Location = New System.Drawing.Point(858, 440)
        Me.DK_aF1.Name = "DK_aF1"
        Me.DK_aF1.Size = New System.Drawing.Size(43, 12)
        Me.DK_aF1.TabIndex = 18
        Me.DK_aF1.Text = "DK_aF1"
        '
        'DK_aF2
        '
        Me.DK_aF2.AutoSize = True
        Me.DK_aF2.Location = New System.Drawing.Point(898, 440)
        Me.DK_aF2.Name = "DK_aF2"
        Me.DK_aF2.Size = New System.Drawing.Size(43, 12)
        Me.DK_aF2.TabIndex = 18
        Me.DK_aF2.Text = "DK_aF2"
        '
        'DK_aF3
        '
        Me.DK_aF3.AutoSize = True
        Me.DK_aF3.Location = New System.Drawing.Point(947, 440)
        Me.DK_aF3.Name = "DK_aF3"
        Me.DK_aF3.Size = New System.Drawing.Size(43, 12)
        Me.DK_aF3.TabIndex = 18
        Me.DK_aF3.Text = "DK_aF3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 387)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "時刻表リスト"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(852, 399)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(312, 151)
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(933, 554)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(231, 12)
        Me.Label22.TabIndex = 247
        Me.Label22.Text = "サンプル工房  ( http://hobby-site.example/ )"
        '
        'Bt_zidou
        '
        Me.Bt_zidou.Location = New System.Drawing.Point(37, 24)
        Me.Bt_zidou.Name = "Bt_zidou"
        Me.Bt_zidou.Size = New System.Drawing.Size(36, 36)
        Me.Bt_zidou.TabIndex = 248
        Me.Bt_zidou.UseVisualStyleBackColor = True
        '
        'F_zidou
        '
        Me.F_zidou.AutoSize = True
        Me.F_zidou.Location = New System.Drawing.Point(861, 497)
        Me.F_zidou.Name = "F_zidou"
        Me.F_zidou.Size = New System.Drawing.Size(42, 12)
        Me.F_zidou.TabIndex = 249
        Me.F_zidou.Text = "F_zidou"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.COM_Bt)
        Me.GroupBox1.Controls.Add(Me.Com_Tx)
        Me.GroupBox1.Controls.Add(Me.COM_List)
        Me.GroupBox1.Location = New System.Drawing.Point(130, 390)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(111, 100)
        Me.GroupBox1.TabIndex = 250
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "通信設定"
        '
        'COM_Bt
        '
        Me.COM_Bt.Location = New System.Drawing.Point(70, 24)
        Me.COM_Bt.Name = "COM_Bt"
        Me.COM_Bt.Size = New System.Drawing.Size(36, 36)
        Me.COM_Bt.TabIndex = 2
        Me.COM_Bt.UseVisualStyleBackColor = True
        '
        'Com_Tx
        '
        Me.Com_Tx.Location = New System.Drawing.Point(5, 73)
        Me.Com_Tx.Name = "Com_Tx"
        Me.Com_Tx.Size = New System.Drawing.Size(101, 19)
        Me.Com_Tx.TabIndex = 6
        Me.Com_Tx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'COM_List
        '
        Me.COM_List.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.COM_List.FormattingEnabled = True
        Me.COM_List.ItemHeight = 12
        Me.COM_List.Location = New System.Drawing.Point(5, 16)
        Me.COM_List.Name = "COM_List"
        Me.COM_List.Size = New System.Drawing.Size(60, 52)
        Me.COM_List.TabIndex = 0
        '
        'Timer3_COM
        '
        Me.Timer3_COM.Enabled = True
        Me.Timer3_COM.Interval = 500
        '
        'Lb_COM1
        '
        Me.Lb_COM1.AutoSize = True
        Me.Lb_COM1.Location = New System.Drawing.Point(390, 430)
        Me.Lb_COM1.Name = "Lb_COM1"
        Me.Lb_COM1.Size = New System.Drawing.Size(52, 12)
        Me.Lb_COM1.TabIndex = 249
        Me.Lb_COM1.Text = "Lb_COM1"
        '
        'Lb_COM2
        '
        Me.Lb_COM2.AutoSize = True
        Me.Lb_COM2.Location = New System.Drawing.Point(448, 430)
        Me.Lb_COM2.Name = "Lb_COM2"
        Me.Lb_COM2.Size = New System.Drawing.Size(52, 12)
        Me.Lb_COM2.TabIndex = 249
        Me.Lb_COM2.Text = "Lb_COM2"
        '
        'Timer4_USART
        '
        Me.Timer4_USART.Enabled = True
        '
        'Lb_COM3
        '
        Me.Lb_COM3.AutoSize = True
        Me.Lb_COM3.Location = New System.Drawing.Point(502, 430)
        Me.Lb_COM3.Name = "Lb_COM3"
        Me.Lb_COM3.Size = New System.Drawing.Size(52, 12)
        Me.Lb_COM3.TabIndex = 249
        Me.Lb_COM3.Text = "Lb_COM3"
        '
        'COM_C1
        '
        Me.COM_C1.AutoSize = True
        Me.COM_C1.Location = New System.Drawing.Point(560, 430)
        Me.COM_C1.Name = "COM_C1"
        Me.COM_C1.Size = New System.Drawing.Size(48, 12)
        Me.COM_C1.TabIndex = 249
        Me.COM_C1.Text = "COM_C1"
        '
        'COM_F1
        '
        Me.COM_F1.AutoSize = True
        Me.COM_F1.Location = New System.Drawing.Point(614, 430)
        Me.COM_F1.Name = "COM_F1"
        Me.COM_F1.Size = New System.Drawing.Size(47, 12)
        Me.COM_F1.TabIndex = 249
        Me.COM_F1.Text = "COM_F1"
        '
        'F_Tx1
        '
        Me.F_Tx1.AutoSize = True
        Me.F_Tx1.Location = New System.Drawing.Point(390, 415)
        Me.F_Tx1.Name = "F_Tx1"
        Me.F_Tx1.Size = New System.Drawing.Size(35, 12)
        Me.F_Tx1.TabIndex = 249
        Me.F_Tx1.Text = "F_Tx1"
        '
        'Poi_1
        '
        Me.Poi_1.AutoSize = True
        Me.Poi_1.Location = New System.Drawing.Point(390, 505)
        Me.Poi_1.Name = "Poi_1"
        Me.Poi_1.Size = New System.Drawing.Size(31, 12)
        Me.Poi_1.TabIndex = 249
        Me.Poi_1.Text = "Poi_1"
        '
        'Poi_2
        '
        Me.Poi_2.AutoSize = True
        Me.Poi_2.Location = New System.Drawing.Point(423, 505)
        Me.Poi_2.Name = "Poi_2"
        Me.Poi_2.Size = New System.Drawing.Size(31, 12)
        Me.Poi_2.TabIndex = 249
        Me.Poi_2.Text = "Poi_2"
        '
        'Poi_3
        '
        Me.Poi_3.AutoSize = True
        Me.Poi_3.Location = New System.Drawing.Point(455, 505)
        Me.Poi_3.Name = "Poi_3"
        Me.Poi_3.Size = New System.Drawing.Size(31, 12)
        Me.Poi_3.TabIndex = 249
        Me.Poi_3.Text = "Poi_3"
        '
        'Rbit11_2
        '
        Me.Rbit11_2.AutoSize = True
        Me.Rbit11_2.Location = New System.Drawing.Point(468, 475)
        Me.Rbit11_2.Name = "Rbit11_2"
        Me.Rbit11_2.Size = New System.Drawing.Size(48, 12)
        Me.Rbit11_2.TabIndex = 249
        Me.Rbit11_2.Text = "Rbit11_2"
        '
        'P_Move
        '
        Me.P_Move.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.P_Move.Controls.Add(Me.Label10)
        Me.P_Move.Location = New System.Drawing.Point(210, 85)
        Me.P_Move.Name = "P_Move"
        Me.P_Move.Size = New System.Drawing.Size(110, 20)
        Me.P_Move.TabIndex = 251
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 12)
        Me.Label10.TabIndex = 255
        Me.Label10.Text = "ポイント動作中"
        '
        'F_Rx1
        '
        Me.F_Rx1.AutoSize = True
        Me.F_Rx1.Location = New System.Drawing.Point(390, 460)
        Me.F_Rx1.Name = "F_Rx1"
        Me.F_Rx1.Size = New System.Drawing.Size(36, 12)
        Me.F_Rx1.TabIndex = 249
        Me.F_Rx1.Text = "F_Rx1"
        '
        'F_Rx2
        '
        Me.F_Rx2.AutoSize = True
        Me.F_Rx2.Location = New System.Drawing.Point(431, 460)
        Me.F_Rx2.Name = "F_Rx2"
        Me.F_Rx2.Size = New System.Drawing.Size(36, 12)
        Me.F_Rx2.TabIndex = 249
        Me.F_Rx2.Text = "F_Rx2"
        '
        'RxData11
        '
        Me.RxData11.AutoSize = True
        Me.RxData11.Location = New System.Drawing.Point(431, 415)
        Me.RxData11.Name = "RxData11"
        Me.RxData11.Size = New System.Drawing.Size(55, 12)
        Me.RxData11.TabIndex = 249
        Me.RxData11.Text = "RxData11"
        '
        'Henkan2_in
        '
        Me.Henkan2_in.AutoSize = True
        Me.Henkan2_in.Location = New System.Drawing.Point(470, 460)
        Me.Henkan2_in.Name = "Henkan2_in"
        Me.Henkan2_in.Size = New System.Drawing.Size(62, 12)
        Me.Henkan2_in.TabIndex = 249
        Me.Henkan2_in.Text = "Henkan2_in"
        '
        'TxData11_2
        '
        Me.TxData11_2.AutoSize = True
        Me.TxData11_2.Location = New System.Drawing.Point(390, 475)
        Me.TxData11_2.Name = "TxData11_2"
        Me.TxData11_2.Size = New System.Drawing.Size(64, 12)
        Me.TxData11_2.TabIndex = 249
        Me.TxData11_2.Text = "TxData11_2"
        '
        'Henkan2_out
        '
        Me.Henkan2_out.AutoSize = True
        Me.Henkan2_out.Location = New System.Drawing.Point(522, 474)
        Me.Henkan2_out.Name = "Henkan2_out"
        Me.Henkan2_out.Size = New System.Drawing.Size(69, 12)
        Me.Henkan2_out.TabIndex = 249
        Me.Henkan2_out.Text = "Henkan2_out"
        '
        'bit_S1
        '
        Me.bit_S1.AutoSize = True
        Me.bit_S1.Location = New System.Drawing.Point(490, 505)
        Me.bit_S1.Name = "bit_S1"
        Me.bit_S1.Size = New System.Drawing.Size(35, 12)
        Me.bit_S1.TabIndex = 249
        Me.bit_S1.Text = "bit_S1"
        '
        'bit_S2
        '
        Me.bit_S2.AutoSize = True
        Me.bit_S2.Location = New System.Drawing.Point(531, 505)
        Me.bit_S2.Name = "bit_S2"
        Me.bit_S2.Size = New System.Drawing.Size(35, 12)
        Me.bit_S2.TabIndex = 249
        Me.bit_S2.Text = "bit_S2"
        '
        'P_S1
        '
        Me.P_S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.P_S1.Controls.Add(Me.Label11)
        Me.P_S1.Location = New System.Drawing.Point(2, 2)
        Me.P_S1.Name = "P_S1"
        Me.P_S1.Size = New System.Drawing.Size(50, 30)
        Me.P_S1.TabIndex = 251
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(5, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 12)
        Me.Label11.TabIndex = 255
        Me.Label11.Text = "S1検知"
        '
        'P_S2
        '
        Me.P_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.P_S2.Controls.Add(Me.Label12)
        Me.P_S2.Location = New System.Drawing.Point(410, 35)
        Me.P_S2.Name = "P_S2"
        Me.P_S2.Size = New System.Drawing.Size(50, 30)
        Me.P_S2.TabIndex = 251
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(5, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 12)
        Me.Label12.TabIndex = 255
        Me.Label12.Text = "S2検知"
        '
        'RxData12
        '
        Me.RxData12.AutoSize = True
        Me.RxData12.Location = New System.Drawing.Point(492, 415)
        Me.RxData12.Name = "RxData12"
        Me.RxData12.Size = New System.Drawing.Size(55, 12)
        Me.RxData12.TabIndex = 249
        Me.RxData12.Text = "RxData12"
        '
        'RxData13
        '
        Me.RxData13.AutoSize = True
        Me.RxData13.Location = New System.Drawing.Point(553, 415)
        Me.RxData13.Name = "RxData13"
        Me.RxData13.Size = New System.Drawing.Size(55, 12)
        Me.RxData13.TabIndex = 249
        Me.RxData13.Text = "RxData13"
        '
        'Lb_PWM_C
        '
        Me.Lb_PWM_C.AutoSize = True
        Me.Lb_PWM_C.Location = New System.Drawing.Point(390, 445)
        Me.Lb_PWM_C.Name = "Lb_PWM_C"
        Me.Lb_PWM_C.Size = New System.Drawing.Size(58, 12)
        Me.Lb_PWM_C.TabIndex = 249
        Me.Lb_PWM_C.Text = "Lb_PWM_C"
        '
        'Lb_PWM_a
        '
        Me.Lb_PWM_a.AutoSize = True
        Me.Lb_PWM_a.Location = New System.Drawing.Point(452, 445)
        Me.Lb_PWM_a.Name = "Lb_PWM_a"
        Me.Lb_PWM_a.Size = New System.Drawing.Size(56, 12)
        Me.Lb_PWM_a.TabIndex = 249
        Me.Lb_PWM_a.Text = "Lb_PWM_a"
        '
        'Lb_PWM_b
        '
        Me.Lb_PWM_b.AutoSize = True
        Me.Lb_PWM_b.Location = New System.Drawing.Point(511, 445)
        Me.Lb_PWM_b.Name = "Lb_PWM_b"
        Me.Lb_PWM_b.Size = New System.Drawing.Size(56, 12)
        Me.Lb_PWM_b.TabIndex = 249
        Me.Lb_PWM_b.Text = "Lb_PWM_b"
        '
        'Bt_PowUP
        '
        Me.Bt_PowUP.BackColor = System.Drawing.Color.White
        Me.Bt_PowUP.Location = New System.Drawing.Point(10, 10)
        Me.Bt_PowUP.Name = "Bt_PowUP"
        Me.Bt_PowUP.Size = New System.Drawing.Size(50, 30)
        Me.Bt_PowUP.TabIndex = 253
        Me.Bt_PowUP.Text = "加速"
        Me.Bt_PowUP.UseVisualStyleBackColor = False
        '
        'Bt_PowDOWN
        '
        Me.Bt_PowDOWN.BackColor = System.Drawing.Color.White
        Me.Bt_PowDOWN.Cursor = System.Windows.Forms.Cursors.Default
        Me.Bt_PowDOWN.Location = New System.Drawing.Point(70, 10)
        Me.Bt_PowDOWN.Name = "Bt_PowDOWN"
        Me.Bt_PowDOWN.Size = New System.Drawing.Size(50, 30)
        Me.Bt_PowDOWN.TabIndex = 253
        Me.Bt_PowDOWN.Text = "減速"
        Me.Bt_PowDOWN.UseVisualStyleBackColor = False
        '
        'Bt_PowFR
        '
        Me.Bt_PowFR.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Bt_PowFR.Location = New System.Drawing.Point(10, 50)
        Me.Bt_PowFR.Name = "Bt_PowFR"
        Me.Bt_PowFR.Size = New System.Drawing.Size(50, 30)
        Me.Bt_PowFR.TabIndex = 253
        Me.Bt_PowFR.Text = "前/後"
        Me.Bt_PowFR.UseVisualStyleBackColor = False
        '
        'Bt_PowSTOP
        '
        Me.Bt_PowSTOP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Bt_PowSTOP.Location = New System.Drawing.Point(130, 10)
        Me.Bt_PowSTOP.Name = "Bt_PowSTOP"
        Me.Bt_PowSTOP.Size = New System.Drawing.Size(50, 30)
        Me.Bt_PowSTOP.TabIndex = 253
        Me.Bt_PowSTOP.Text = "停止"
        Me.Bt_PowSTOP.UseVisualStyleBackColor = False
        '
        'Bt_P2a
        '
        Me.Bt_P2a.Location = New System.Drawing.Point(270, 10)
        Me.Bt_P2a.Name = "Bt_P2a"
        Me.Bt_P2a.Size = New System.Drawing.Size(50, 30)
        Me.Bt_P2a.TabIndex = 252
        Me.Bt_P2a.Text = "Bt_P2a"
        Me.Bt_P2a.UseVisualStyleBackColor = True
        '
        'Bt_P2b
        '
        Me.Bt_P2b.Location = New System.Drawing.Point(270, 50)
        Me.Bt_P2b.Name = "Bt_P2b"
        Me.Bt_P2b.Size = New System.Drawing.Size(50, 30)
        Me.Bt_P2b.TabIndex = 252
        Me.Bt_P2b.Text = "Bt_P2b"
        Me.Bt_P2b.UseVisualStyleBackColor = True
        '
        'Bt_P1a
        '
        Me.Bt_P1a.Location = New System.Drawing.Point(210, 10)
        Me.Bt_P1a.Name = "Bt_P1a"
        Me.Bt_P1a.Size = New System.Drawing.Size(50, 30)
        Me.Bt_P1a.TabIndex = 252
        Me.Bt_P1a.Text = "Bt_P1a"
        Me.Bt_P1a.UseVisualStyleBackColor = True
        '
        'Bt_P1b
        '
        Me.Bt_P1b.Location = New System.Drawing.Point(210, 50)
        Me.Bt_P1b.Name = "Bt_P1b"
        Me.Bt_P1b.Size = New System.Drawing.Size(50, 30)
        Me.Bt_P1b.TabIndex = 252
        Me.Bt_P1b.Text = "Bt_P1b"
        Me.Bt_P1b.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(370, 390)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(480, 176)
        Me.TabControl1.TabIndex = 254
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.P_S2)
        Me.TabPage1.Controls.Add(Me.Panel40)
        Me.TabPage1.Controls.Add(Me.Panel39)
        Me.TabPage1.Controls.Add(Me.P_Move)
        Me.TabPage1.Controls.Add(Me.Panel38)
        Me.TabPage1.Controls.Add(Me.Panel37)
        Me.TabPage1.Controls.Add(Me.Panel36)
        Me.TabPage1.Controls.Add(Me.Panel31)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Bt_P2a)
        Me.TabPage1.Controls.Add(Me.Bt_PowSTOP)
        Me.TabPage1.Controls.Add(Me.Bt_PowFR)
        Me.TabPage1.Controls.Add(Me.Bt_PowDOWN)
        Me.TabPage1.Controls.Add(Me.Bt_P1a)
        Me.TabPage1.Controls.Add(Me.Bt_PowUP)
        Me.TabPage1.Controls.Add(Me.Bt_P2b)
        Me.TabPage1.Controls.Add(Me.Bt_P1b)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(472, 150)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "車両操作"
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Panel40.Location = New System.Drawing.Point(408, 33)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(54, 34)
        Me.Panel40.TabIndex = 273
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Panel39.Controls.Add(Me.P_S1)
        Me.Panel39.Location = New System.Drawing.Point(348, 33)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(54, 34)
        Me.Panel39.TabIndex = 272
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Panel38.Location = New System.Drawing.Point(208, 83)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(114, 24)
        Me.Panel38.TabIndex = 271
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Panel37.Controls.Add(Me.P_RFb)
        Me.Panel37.Controls.Add(Me.P_RFa)
        Me.Panel37.Location = New System.Drawing.Point(68, 48)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(114, 34)
        Me.Panel37.TabIndex = 270
        '
        'P_RFb
        '
        Me.P_RFb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.P_RFb.Controls.Add(Me.Label9)
        Me.P_RFb.Location = New System.Drawing.Point(62, 2)
        Me.P_RFb.Name = "P_RFb"
        Me.P_RFb.Size = New System.Drawing.Size(50, 30)
        Me.P_RFb.TabIndex = 254
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 255
        Me.Label9.Text = "後退→"
        '
        'P_RFa
        '
        Me.P_RFa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.P_RFa.Controls.Add(Me.Label8)
        Me.P_RFa.Location = New System.Drawing.Point(2, 2)
        Me.P_RFa.Name = "P_RFa"
        Me.P_RFa.Size = New System.Drawing.Size(50, 30)
        Me.P_RFa.TabIndex = 254
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 255
        Me.Label8.Text = "←前進"
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel36.Controls.Add(Me.Label26)
        Me.Panel36.Controls.Add(Me.Label25)
        Me.Panel36.Controls.Add(Me.CBox3)
        Me.Panel36.Location = New System.Drawing.Point(210, 110)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(240, 30)
        Me.Panel36.TabIndex = 269
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(183, 10)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(42, 12)
        Me.Label26.TabIndex = 256
        Me.Label26.Text = "x 10ms"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(5, 10)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(129, 12)
        Me.Label25.TabIndex = 256
        Me.Label25.Text = "電動ポイントの動作時間 :"
        '
        'CBox3
        '
        Me.CBox3.BackColor = System.Drawing.Color.White
        Me.CBox3.FormattingEnabled = True
        Me.CBox3.Location = New System.Drawing.Point(138, 5)
        Me.CBox3.Name = "CBox3"
        Me.CBox3.Size = New System.Drawing.Size(41, 20)
        Me.CBox3.TabIndex = 268
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel31.Controls.Add(Me.Label14)
        Me.Panel31.Controls.Add(Me.Tx_PowD)
        Me.Panel31.Location = New System.Drawing.Point(10, 90)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(170, 44)
        Me.Panel31.TabIndex = 259
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(23, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 15)
        Me.Label14.TabIndex = 259
        Me.Label14.Text = "出 力"
        '
        'Tx_PowD
        '
        Me.Tx_PowD.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_PowD.ForeColor = System.Drawing.Color.Blue
        Me.Tx_PowD.Location = New System.Drawing.Point(88, 5)
        Me.Tx_PowD.Name = "Tx_PowD"
        Me.Tx_PowD.Size = New System.Drawing.Size(70, 34)
        Me.Tx_PowD.TabIndex = 258
        Me.Tx_PowD.Text = "10%"
        Me.Tx_PowD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(359, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(92, 12)
        Me.Label13.TabIndex = 255
        Me.Label13.Text = "車両検知センサー"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.Panel32)
        Me.TabPage2.Controls.Add(Me.Panel30)
        Me.TabPage2.Controls.Add(Me.Panel29)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(472, 150)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "走行設定"
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel32.Controls.Add(Me.Label24)
        Me.Panel32.Controls.Add(Me.CBox2)
        Me.Panel32.Controls.Add(Me.Label18)
        Me.Panel32.Location = New System.Drawing.Point(10, 110)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(190, 30)
        Me.Panel32.TabIndex = 265
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(153, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(11, 12)
        Me.Label24.TabIndex = 265
        Me.Label24.Text = "%"
        '
        'CBox2
        '
        Me.CBox2.FormattingEnabled = True
        Me.CBox2.Location = New System.Drawing.Point(103, 5)
        Me.CBox2.Name = "CBox2"
        Me.CBox2.Size = New System.Drawing.Size(44, 20)
        Me.CBox2.TabIndex = 267
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(13, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 12)
        Me.Label18.TabIndex = 266
        Me.Label18.Text = "出力下限値 :"
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel30.Controls.Add(Me.Label17)
        Me.Panel30.Controls.Add(Me.Label16)
        Me.Panel30.Controls.Add(Me.CBox10)
        Me.Panel30.Location = New System.Drawing.Point(10, 75)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(190, 30)
        Me.Panel30.TabIndex = 264
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(151, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 12)
        Me.Label17.TabIndex = 265
        Me.Label17.Text = "ms"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 12)
        Me.Label16.TabIndex = 265
        Me.Label16.Text = "増減間隔 :"
        '
        'CBox10
        '
        Me.CBox10.FormattingEnabled = True
        Me.CBox10.Location = New System.Drawing.Point(94, 5)
        Me.CBox10.Name = "CBox10"
        Me.CBox10.Size = New System.Drawing.Size(53, 20)
        Me.CBox10.TabIndex = 266
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel29.Controls.Add(Me.Tx_Hz02)
        Me.Panel29.Controls.Add(Me.Label27)
        Me.Panel29.Controls.Add(Me.Label15)
        Me.Panel29.Controls.Add(Me.Bt_HZ6)
        Me.Panel29.Controls.Add(Me.Bt_HZ1)
        Me.Panel29.Controls.Add(Me.Bt_HZ5)
        Me.Panel29.Controls.Add(Me.Bt_HZ2)
        Me.Panel29.Controls.Add(Me.Bt_HZ4)
        Me.Panel29.Controls.Add(Me.Bt_HZ3)
        Me.Panel29.Location = New System.Drawing.Point(10, 10)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(450, 60)
        Me.Panel29.TabIndex = 263
        '
        'Tx_Hz02
        '
        Me.Tx_Hz02.Location = New System.Drawing.Point(355, 28)
        Me.Tx_Hz02.Name = "Tx_Hz02"
        Me.Tx_Hz02.Size = New System.Drawing.Size(75, 19)
        Me.Tx_Hz02.TabIndex = 266
        Me.Tx_Hz02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(358, 11)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(66, 12)
        Me.Label27.TabIndex = 265
        Me.Label27.Text = "PWM周波数"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 12)
        Me.Label15.TabIndex = 264
        Me.Label15.Text = "PWM周波数設定"
        '
        'Bt_HZ6
        '
        Me.Bt_HZ6.BackColor = System.Drawing.Color.White
        Me.Bt_HZ6.Location = New System.Drawing.Point(285, 20)
        Me.Bt_HZ6.Name = "Bt_HZ6"
        Me.Bt_HZ6.Size = New System.Drawing.Size(50, 30)
        Me.Bt_HZ6.TabIndex = 262
        Me.Bt_HZ6.Text = "50Hz"
        Me.Bt_HZ6.UseVisualStyleBackColor = False
        '
        'Bt_HZ1
        '
        Me.Bt_HZ1.BackColor = System.Drawing.Color.White
        Me.Bt_HZ1.Location = New System.Drawing.Point(10, 20)
        Me.Bt_HZ1.Name = "Bt_HZ1"
        Me.Bt_HZ1.Size = New System.Drawing.Size(50, 30)
        Me.Bt_HZ1.TabIndex = 261
        Me.Bt_HZ1.Text = "1kHz"
        Me.Bt_HZ1.UseVisualStyleBackColor = False
        '
        'Bt_HZ5
        '
        Me.Bt_HZ5.BackColor = System.Drawing.Color.White
        Me.Bt_HZ5.Location = New System.Drawing.Point(230, 20)
        Me.Bt_HZ5.Name = "Bt_HZ5"
        Me.Bt_HZ5.Size = New System.Drawing.Size(50, 30)
        Me.Bt_HZ5.TabIndex = 259
        Me.Bt_HZ5.Text = "100Hz"
        Me.Bt_HZ5.UseVisualStyleBackColor = False
        '
        'Bt_HZ2
        '
        Me.Bt_HZ2.BackColor = System.Drawing.Color.White
        Me.Bt_HZ2.Location = New System.Drawing.Point(65, 20)
        Me.Bt_HZ2.Name = "Bt_HZ2"
        Me.Bt_HZ2.Size = New System.Drawing.Size(50, 30)
        Me.Bt_HZ2.TabIndex = 260
        Me.Bt_HZ2.Text = "500Hz"
        Me.Bt_HZ2.UseVisualStyleBackColor = False
        '
        'Bt_HZ4
        '
        Me.Bt_HZ4.BackColor = System.Drawing.Color.White
        Me.Bt_HZ4.Location = New System.Drawing.Point(175, 20)
        Me.Bt_HZ4.Name = "Bt_HZ4"
        Me.Bt_HZ4.Size = New System.Drawing.Size(50, 30)
        Me.Bt_HZ4.TabIndex = 257
        Me.Bt_HZ4.Text = "200Hz"
        Me.Bt_HZ4.UseVisualStyleBackColor = False
        '
        'Bt_HZ3
        '
        Me.Bt_HZ3.BackColor = System.Drawing.Color.White
        Me.Bt_HZ3.Location = New System.Drawing.Point(120, 20)
        Me.Bt_HZ3.Name = "Bt_HZ3"
        Me.Bt_HZ3.Size = New System.Drawing.Size(50, 30)
        Me.Bt_HZ3.TabIndex = 258
        Me.Bt_HZ3.Text = "350Hz"
        Me.Bt_HZ3.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.Au_Tx2)
        Me.TabPage3.Controls.Add(Me.Au_Tx3)
        Me.TabPage3.Controls.Add(Me.Au_Tx1)
        Me.TabPage3.Controls.Add(Me.Tx_PGok)
        Me.TabPage3.Controls.Add(Me.Tx_Program)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(472, 150)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "プログラム表示"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(20, 10)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 12)
        Me.Label31.TabIndex = 253
        Me.Label31.Text = "記述判定 :"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(80, 92)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(134, 12)
        Me.Label28.TabIndex = 252
        Me.Label28.Text = "x 100ms = タイムカウンター"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(80, 62)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(81, 12)
        Me.Label29.TabIndex = 251
        Me.Label29.Text = "= 加速/減速率"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(80, 122)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(106, 12)
        Me.Label30.TabIndex = 250
        Me.Label30.Text = "= 実行中のプログラム"
        '
        'Au_Tx2
        '
        Me.Au_Tx2.Location = New System.Drawing.Point(20, 60)
        Me.Au_Tx2.Name = "Au_Tx2"
        Me.Au_Tx2.Size = New System.Drawing.Size(50, 19)
        Me.Au_Tx2.TabIndex = 249
        Me.Au_Tx2.Text = "1"
        Me.Au_Tx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Au_Tx3
        '
        Me.Au_Tx3.Location = New System.Drawing.Point(20, 90)
        Me.Au_Tx3.Name = "Au_Tx3"
        Me.Au_Tx3.Size = New System.Drawing.Size(50, 19)
        Me.Au_Tx3.TabIndex = 248
        Me.Au_Tx3.Text = "0"
        Me.Au_Tx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Au_Tx1
        '
        Me.Au_Tx1.Location = New System.Drawing.Point(20, 120)
        Me.Au_Tx1.Name = "Au_Tx1"
        Me.Au_Tx1.Size = New System.Drawing.Size(50, 19)
        Me.Au_Tx1.TabIndex = 247
        Me.Au_Tx1.Text = "0001"
        Me.Au_Tx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tx_PGok
        '
        Me.Tx_PGok.ForeColor = System.Drawing.Color.Red
        Me.Tx_PGok.Location = New System.Drawing.Point(20, 25)
        Me.Tx_PGok.Name = "Tx_PGok"
        Me.Tx_PGok.Size = New System.Drawing.Size(100, 19)
        Me.Tx_PGok.TabIndex = 246
        Me.Tx_PGok.Text = "プログラム未選択"
        Me.Tx_PGok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tx_Program
        '
        Me.Tx_Program.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_Program.Location = New System.Drawing.Point(216, 8)
        Me.Tx_Program.Multiline = True
        Me.Tx_Program.Name = "Tx_Program"
        Me.Tx_Program.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Tx_Program.Size = New System.Drawing.Size(250, 136)
        Me.Tx_Program.TabIndex = 229
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Tx_zidou)
        Me.GroupBox2.Controls.Add(Me.Bt_zidou)
        Me.GroupBox2.Location = New System.Drawing.Point(250, 390)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(110, 100)
        Me.GroupBox2.TabIndex = 255
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "自動運転"
        '
        'Tx_zidou
        '
        Me.Tx_zidou.ForeColor = System.Drawing.Color.Blue
        Me.Tx_zidou.Location = New System.Drawing.Point(5, 73)
        Me.Tx_zidou.Name = "Tx_zidou"
        Me.Tx_zidou.Size = New System.Drawing.Size(100, 19)
        Me.Tx_zidou.TabIndex = 249
        Me.Tx_zidou.Text = "自動運転"
        Me.Tx_zidou.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bit4_0
        '
        Me.bit4_0.AutoSize = True
        Me.bit4_0.Location = New System.Drawing.Point(667, 490)
        Me.bit4_0.Name = "bit4_0"
        Me.bit4_0.Size = New System.Drawing.Size(34, 12)
        Me.bit4_0.TabIndex = 249
        Me.bit4_0.Text = "bit4_0"
        '
        'bit4_1
        '
        Me.bit4_1.AutoSize = True
        Me.bit4_1.Location = New System.Drawing.Point(627, 490)
        Me.bit4_1.Name = "bit4_1"
        Me.bit4_1.Size = New System.Drawing.Size(34, 12)
        Me.bit4_1.TabIndex = 249
        Me.bit4_1.Text = "bit4_1"
        '
        'bit4_2
        '
        Me.bit4_2.AutoSize = True
        Me.bit4_2.Location = New System.Drawing.Point(587, 490)
        Me.bit4_2.Name = "bit4_2"
        Me.bit4_2.Size = New System.Drawing.Size(34, 12)
        Me.bit4_2.TabIndex = 249
        Me.bit4_2.Text = "bit4_2"
        '
        'bit4_3
        '
        Me.bit4_3.AutoSize = True
        Me.bit4_3.Location = New System.Drawing.Point(547, 490)
        Me.bit4_3.Name = "bit4_3"
        Me.bit4_3.Size = New System.Drawing.Size(34, 12)
        Me.bit4_3.TabIndex = 249
        Me.bit4_3.Text = "bit4_3"
        '
        'bit4_4
        '
        Me.bit4_4.AutoSize = True
        Me.bit4_4.Location = New System.Drawing.Point(508, 490)
        Me.bit4_4.Name = "bit4_4"
        Me.bit4_4.Size = New System.Drawing.Size(34, 12)
        Me.bit4_4.TabIndex = 249
        Me.bit4_4.Text = "bit4_4"
        '
        'Reset1
        '
        Me.Reset1.AutoSize = True
        Me.Reset1.Location = New System.Drawing.Point(572, 505)
        Me.Reset1.Name = "Reset1"
        Me.Reset1.Size = New System.Drawing.Size(41, 12)
        Me.Reset1.TabIndex = 249
        Me.Reset1.Text = "Reset1"
        '
        'bit4_5
        '
        Me.bit4_5.AutoSize = True
        Me.bit4_5.Location = New System.Drawing.Point(468, 490)
        Me.bit4_5.Name = "bit4_5"
        Me.bit4_5.Size = New System.Drawing.Size(34, 12)
        Me.bit4_5.TabIndex = 249
        Me.bit4_5.Text = "bit4_5"
        '
        'F_Pow1
        '
        Me.F_Pow1.AutoSize = True
        Me.F_Pow1.Location = New System.Drawing.Point(614, 505)
        Me.F_Pow1.Name = "F_Pow1"
        Me.F_Pow1.Size = New System.Drawing.Size(43, 12)
        Me.F_Pow1.TabIndex = 249
        Me.F_Pow1.Text = "F_Pow1"
        '
        'Timer5_Pow
        '
        Me.Timer5_Pow.Enabled = True
        '
        'Lb_PowUP
        '
        Me.Lb_PowUP.AutoSize = True
        Me.Lb_PowUP.Location = New System.Drawing.Point(896, 516)
        Me.Lb_PowUP.Name = "Lb_PowUP"
        Me.Lb_PowUP.Size = New System.Drawing.Size(57, 12)
        Me.Lb_PowUP.TabIndex = 249
        Me.Lb_PowUP.Text = "Lb_PowUP"
        '
        'Lb_PowDOWN
        '
        Me.Lb_PowDOWN.AutoSize = True
        Me.Lb_PowDOWN.Location = New System.Drawing.Point(959, 516)
        Me.Lb_PowDOWN.Name = "Lb_PowDOWN"
        Me.Lb_PowDOWN.Size = New System.Drawing.Size(75, 12)
        Me.Lb_PowDOWN.TabIndex = 249
        Me.Lb_PowDOWN.Text = "Lb_PowDOWN"
        '
        'Lb_PowA
        '
        Me.Lb_PowA.AutoSize = True
        Me.Lb_PowA.Location = New System.Drawing.Point(861, 532)
        Me.Lb_PowA.Name = "Lb_PowA"
        Me.Lb_PowA.Size = New System.Drawing.Size(50, 12)
        Me.Lb_PowA.TabIndex = 249
        Me.Lb_PowA.Text = "Lb_PowA"
        '
        'DK_aF4
        '
        Me.DK_aF4.AutoSize = True
        Me.DK_aF4.Location = New System.Drawing.Point(1042, 440)
        Me.DK_aF4.Name = "DK_aF4"
        Me.DK_aF4.Size = New System.Drawing.Size(43, 12)
        Me.DK_aF4.TabIndex = 18
        Me.DK_aF4.Text = "DK_aF4"
        '
        'DK_aF5
        '
        Me.DK_aF5.AutoSize = True
        Me.DK_aF5.Location = New System.Drawing.Point(994, 440)
        Me.DK_aF5.Name = "DK_aF5"
        Me.DK_aF5.Size = New System.Drawing.Size(43, 12)
        Me.DK_aF5.TabIndex = 18
        Me.DK_aF5.Text = "DK_aF5"
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel33.Controls.Add(Me.ComboBox1)
        Me.Panel33.Controls.Add(Me.Label19)
        Me.Panel33.Location = New System.Drawing.Point(10, 110)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(190, 30)
        Me.Panel33.TabIndex = 265
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(103, 7)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox1.TabIndex = 267
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(13, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 12)
        Me.Label19.TabIndex = 266
        Me.Label19.Text = "出力下限値 :"
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel34.Controls.Add(Me.Label20)
        Me.Panel34.Controls.Add(Me.Label21)
        Me.Panel34.Controls.Add(Me.ComboBox2)
        Me.Panel34.Location = New System.Drawing.Point(10, 75)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(190, 30)
        Me.Panel34.TabIndex = 264
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(153, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(20, 12)
        Me.Label20.TabIndex = 265
        Me.Label20.Text = "ms"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(13, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(59, 12)
        Me.Label21.TabIndex = 265
        Me.Label21.Text = "増減間隔 :"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(94, 5)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(53, 20)
        Me.ComboBox2.TabIndex = 266
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel35.Controls.Add(Me.Label23)
        Me.Panel35.Controls.Add(Me.Button1)
        Me.Panel35.Controls.Add(Me.Button2)
        Me.Panel35.Controls.Add(Me.Button4)
        Me.Panel35.Controls.Add(Me.Button5)
        Me.Panel35.Controls.Add(Me.Button6)
        Me.Panel35.Controls.Add(Me.Button7)
        Me.Panel35.Location = New System.Drawing.Point(10, 10)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(345, 60)
        Me.Panel35.TabIndex = 263
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 5)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(90, 12)
        Me.Label23.TabIndex = 264
        Me.Label23.Text = "PWM周波数設定"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(285, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 30)
        Me.Button1.TabIndex = 262
        Me.Button1.Text = "50Hz"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(10, 20)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(50, 30)
        Me.Button2.TabIndex = 261
        Me.Button2.Text = "1kHz"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(230, 20)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(50, 30)
        Me.Button4.TabIndex = 259
        Me.Button4.Text = "100Hz"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(65, 20)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(50, 30)
        Me.Button5.TabIndex = 260
        Me.Button5.Text = "500Hz"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(175, 20)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(50, 30)
        Me.Button6.TabIndex = 257
        Me.Button6.Text = "200Hz"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(120, 20)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(50, 30)
        Me.Button7.TabIndex = 258
        Me.Button7.Text = "350Hz"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Timer6_Tx
        '
        Me.Timer6_Tx.Enabled = True
        '
        'Lb_PowB
        '
        Me.Lb_PowB.AutoSize = True
        Me.Lb_PowB.Location = New System.Drawing.Point(910, 532)
        Me.Lb_PowB.Name = "Lb_PowB"
        Me.Lb_PowB.Size = New System.Drawing.Size(50, 12)
        Me.Lb_PowB.TabIndex = 249
        Me.Lb_PowB.Text = "Lb_PowB"
        '
        'bit4_6
        '
        Me.bit4_6.AutoSize = True
        Me.bit4_6.Location = New System.Drawing.Point(431, 490)
        Me.bit4_6.Name = "bit4_6"
        Me.bit4_6.Size = New System.Drawing.Size(34, 12)
        Me.bit4_6.TabIndex = 249
        Me.bit4_6.Text = "bit4_6"
        '
        'bit4_7
        '
        Me.bit4_7.AutoSize = True
        Me.bit4_7.Location = New System.Drawing.Point(392, 490)
        Me.bit4_7.Name = "bit4_7"
        Me.bit4_7.Size = New System.Drawing.Size(34, 12)
        Me.bit4_7.TabIndex = 249
        Me.bit4_7.Text = "bit4_7"
        '
        'Lb_Data4
        '
        Me.Lb_Data4.AutoSize = True
        Me.Lb_Data4.Location = New System.Drawing.Point(963, 532)
        Me.Lb_Data4.Name = "Lb_Data4"
        Me.Lb_Data4.Size = New System.Drawing.Size(51, 12)
        Me.Lb_Data4.TabIndex = 249
        Me.Lb_Data4.Text = "Lb_Data4"
        '
        'Tx_Auto1
        '
        Me.Tx_Auto1.Location = New System.Drawing.Point(2, 24)
        Me.Tx_Auto1.Name = "Tx_Auto1"
        Me.Tx_Auto1.Size = New System.Drawing.Size(344, 19)
        Me.Tx_Auto1.TabIndex = 256
        Me.Tx_Auto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Auto_F1
        '
        Me.Auto_F1.AutoSize = True
        Me.Auto_F1.Location = New System.Drawing.Point(907, 497)
        Me.Auto_F1.Name = "Auto_F1"
        Me.Auto_F1.Size = New System.Drawing.Size(46, 12)
        Me.Auto_F1.TabIndex = 249
        Me.Auto_F1.Text = "Auto_F1"
        '
        'TxD_1_5
        '
        Me.TxD_1_5.AutoSize = True
        Me.TxD_1_5.Location = New System.Drawing.Point(954, 497)
        Me.TxD_1_5.Name = "TxD_1_5"
        Me.TxD_1_5.Size = New System.Drawing.Size(46, 12)
        Me.TxD_1_5.TabIndex = 257
        Me.TxD_1_5.Text = "TxD_1_5"
        '
        'Au_ok
        '
        Me.Au_ok.AutoSize = True
        Me.Au_ok.Location = New System.Drawing.Point(1002, 497)
        Me.Au_ok.Name = "Au_ok"
        Me.Au_ok.Size = New System.Drawing.Size(35, 12)
        Me.Au_ok.TabIndex = 257
        Me.Au_ok.Text = "Au_ok"
        '
        'Pro_a
        '
        Me.Pro_a.AutoSize = True
        Me.Pro_a.Location = New System.Drawing.Point(1042, 497)
        Me.Pro_a.Name = "Pro_a"
        Me.Pro_a.Size = New System.Drawing.Size(32, 12)
        Me.Pro_a.TabIndex = 257
        Me.Pro_a.Text = "Pro_a"
        '
        'Pro_b
        '
        Me.Pro_b.AutoSize = True
        Me.Pro_b.Location = New System.Drawing.Point(1078, 495)
        Me.Pro_b.Name = "Pro_b"
        Me.Pro_b.Size = New System.Drawing.Size(32, 12)
        Me.Pro_b.TabIndex = 257
        Me.Pro_b.Text = "Pro_b"
        '
        'Au_PGNo1
        '
        Me.Au_PGNo1.AutoSize = True
        Me.Au_PGNo1.Location = New System.Drawing.Point(861, 480)
        Me.Au_PGNo1.Name = "Au_PGNo1"
        Me.Au_PGNo1.Size = New System.Drawing.Size(58, 12)
        Me.Au_PGNo1.TabIndex = 257
        Me.Au_PGNo1.Text = "Au_PGNo1"
        '
        'Au_C1
        '
        Me.Au_C1.AutoSize = True
        Me.Au_C1.Location = New System.Drawing.Point(963, 463)
        Me.Au_C1.Name = "Au_C1"
        Me.Au_C1.Size = New System.Drawing.Size(37, 12)
        Me.Au_C1.TabIndex = 257
        Me.Au_C1.Text = "Au_C1"
        '
        'au_pf
        '
        Me.au_pf.AutoSize = True
        Me.au_pf.Location = New System.Drawing.Point(861, 516)
        Me.au_pf.Name = "au_pf"
        Me.au_pf.Size = New System.Drawing.Size(31, 12)
        Me.au_pf.TabIndex = 257
        Me.au_pf.Text = "au_pf"
        '
        'AutoStartF
        '
        Me.AutoStartF.AutoSize = True
        Me.AutoStartF.Location = New System.Drawing.Point(858, 463)
        Me.AutoStartF.Name = "AutoStartF"
        Me.AutoStartF.Size = New System.Drawing.Size(61, 12)
        Me.AutoStartF.TabIndex = 257
        Me.AutoStartF.Text = "AutoStartF"
        '
        'Au_Cnt1
        '
        Me.Au_Cnt1.AutoSize = True
        Me.Au_Cnt1.Location = New System.Drawing.Point(927, 480)
        Me.Au_Cnt1.Name = "Au_Cnt1"
        Me.Au_Cnt1.Size = New System.Drawing.Size(47, 12)
        Me.Au_Cnt1.TabIndex = 257
        Me.Au_Cnt1.Text = "Au_Cnt1"
        '
        'Au_F1
        '
        Me.Au_F1.AutoSize = True
        Me.Au_F1.Location = New System.Drawing.Point(980, 480)
        Me.Au_F1.Name = "Au_F1"
        Me.Au_F1.Size = New System.Drawing.Size(36, 12)
        Me.Au_F1.TabIndex = 257
        Me.Au_F1.Text = "Au_F1"
        '
        'DK1a
        '
        Me.DK1a.AutoSize = True
        Me.DK1a.Location = New System.Drawing.Point(925, 463)
        Me.DK1a.Name = "DK1a"
        Me.DK1a.Size = New System.Drawing.Size(32, 12)
        Me.DK1a.TabIndex = 257
        Me.DK1a.Text = "DK1a"
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel41.Controls.Add(Me.Tx_Auto1)
        Me.Panel41.Controls.Add(Me.Label32)
        Me.Panel41.Location = New System.Drawing.Point(10, 500)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(348, 50)
        Me.Panel41.TabIndex = 258
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(132, 7)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(87, 12)
        Me.Label32.TabIndex = 251
        Me.Label32.Text = "自動運転の状況"
        '
        'ChBox1
        '
        Me.ChBox1.AutoSize = True
        Me.ChBox1.Location = New System.Drawing.Point(10, 555)
        Me.ChBox1.Name = "ChBox1"
        Me.ChBox1.Size = New System.Drawing.Size(113, 16)
        Me.ChBox1.TabIndex = 259
        Me.ChBox1.Text = "ソフトを前面に出す"
        Me.ChBox1.UseVisualStyleBackColor = True
        '
        'Au_music
        '
        Me.Au_music.AutoSize = True
        Me.Au_music.Location = New System.Drawing.Point(1039, 463)
        Me.Au_music.Name = "Au_music"
        Me.Au_music.Size = New System.Drawing.Size(53, 12)
        Me.Au_music.TabIndex = 260
        Me.Au_music.Text = "Au_music"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1168, 573)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Au_music)
        Me.Controls.Add(Me.ChBox1)
        Me.Controls.Add(Me.Panel41)
        Me.Controls.Add(Me.DK1a)
        Me.Controls.Add(Me.Au_F1)
        Me.Controls.Add(Me.Au_Cnt1)
        Me.Controls.Add(Me.Au_C1)
        Me.Controls.Add(Me.AutoStartF)
        Me.Controls.Add(Me.Au_PGNo1)
        Me.Controls.Add(Me.au_pf)
        Me.Controls.Add(Me.Pro_b)
        Me.Controls.Add(Me.Pro_a)
        Me.Controls.Add(Me.Au_ok)
        Me.Controls.Add(Me.TxD_1_5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Lb_COM3)
        Me.Controls.Add(Me.Lb_COM2)
        Me.Controls.Add(Me.Lb_COM1)
        Me.Controls.Add(Me.F_Tx1)
        Me.Controls.Add(Me.Rbit11_2)
        Me.Controls.Add(Me.RxData13)
        Me.Controls.Add(Me.Lb_PWM_b)
        Me.Controls.Add(Me.Lb_PWM_a)
        Me.Controls.Add(Me.Lb_PWM_C)
        Me.Controls.Add(Me.RxData12)
        Me.Controls.Add(Me.bit_S2)
        Me.Controls.Add(Me.Reset1)
        Me.Controls.Add(Me.Lb_PowDOWN)
        Me.Controls.Add(Me.Lb_PowB)
        Me.Controls.Add(Me.Lb_PowA)
        Me.Controls.Add(Me.Lb_PowUP)
        Me.Controls.Add(Me.F_Pow1)
        Me.Controls.Add(Me.Lb_Data4)
        Me.Controls.Add(Me.bit4_7)
        Me.Controls.Add(Me.bit4_6)
        Me.Controls.Add(Me.bit4_5)
        Me.Controls.Add(Me.bit4_4)
        Me.Controls.Add(Me.bit4_3)
        Me.Controls.Add(Me.bit4_2)
        Me.Controls.Add(Me.bit4_1)
        Me.Controls.Add(Me.bit4_0)
        Me.Controls.Add(Me.bit_S1)
        Me.Controls.Add(Me.Poi_3)
        Me.Controls.Add(Me.Poi_2)
        Me.Controls.Add(Me.F_Rx2)
        Me.Controls.Add(Me.Henkan2_in)
        Me.Controls.Add(Me.Henkan2_out)
        Me.Controls.Add(Me.TxData11_2)
        Me.Controls.Add(Me.RxData11)
        Me.Controls.Add(Me.F_Rx1)
        Me.Controls.Add(Me.Poi_1)
        Me.Controls.Add(Me.COM_F1)
        Me.Controls.Add(Me.COM_C1)
        Me.Controls.Add(Me.Auto_F1)
        Me.Controls.Add(Me.F_zidou)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DKF_B1)
        Me.Controls.Add(Me.DK_aF5)
        Me.Controls.Add(Me.DK_aF4)
        Me.Controls.Add(Me.DK_aF3)
        Me.Controls.Add(Me.DK_aF2)
        Me.Controls.Add(Me.DK_aF1)
        Me.Controls.Add(Me.LB_T4)
        Me.Controls.Add(Me.Bt_DKList)
        Me.Controls.Add(Me.Lb_zikoku)
        Me.Controls.Add(Me.DK_List)
        Me.Controls.Add(Me.DK_C1b)
        Me.Controls.Add(Me.sp_b)
        Me.Controls.Add(Me.DK_C1a)
        Me.Controls.Add(Me.sp_a)
        Me.Controls.Add(Me.Panel1)
        Me.MaximumSize = New System.Drawing.Size(1184, 612)
        Me.MinimumSize = New System.Drawing.Size(1184, 612)
        Me.Name = "Form1"
        Me.Text = "M-07 制御ソフト (B-時刻表タイプ)　　(ver.240405 修2)"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.P_Move.ResumeLayout(False)
        Me.P_Move.PerformLayout()
        Me.P_S1.ResumeLayout(False)
        Me.P_S1.PerformLayout()
        Me.P_S2.ResumeLayout(False)
        Me.P_S2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.P_RFb.ResumeLayout(False)
        Me.P_RFb.PerformLayout()
        Me.P_RFa.ResumeLayout(False)
        Me.P_RFa.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

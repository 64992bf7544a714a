<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.MonthCalendarM = New WiseupSoft.Win.Control.MonthCalendarM
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblEnd = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblStart = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblMsg = New System.Windows.Forms.Label
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbStartOfWeek = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tabControl1 = New System.Windows.Forms.TabControl
        Me.tabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.tabPage2 = New System.Windows.Forms.TabPage
        Me.lblRemoveDate = New System.Windows.Forms.Label
        Me.btnCdDel = New System.Windows.Forms.Button
        Me.btnCustomDataDel = New System.Windows.Forms.Button
        Me.groupBox6 = New System.Windows.Forms.GroupBox
        Me.btnCdAdd = New System.Windows.Forms.Button
        Me.cdForeColorBtn = New System.Windows.Forms.Button
        Me.cdBackColorBtn = New System.Windows.Forms.Button
        Me.cdToolTip = New System.Windows.Forms.TextBox
        Me.cdForeColor = New System.Windows.Forms.Label
        Me.cdBackColor = New System.Windows.Forms.Label
        Me.cdTargetDate = New System.Windows.Forms.DateTimePicker
        Me.label46 = New System.Windows.Forms.Label
        Me.label45 = New System.Windows.Forms.Label
        Me.label44 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.lblCustomDateMessage = New System.Windows.Forms.Label
        Me.btnCustomDateView = New System.Windows.Forms.Button
        Me.dataGridView1 = New System.Windows.Forms.DataGridView
        Me.btnCustomFileReadAsync = New System.Windows.Forms.Button
        Me.btnCustomDateAppend = New System.Windows.Forms.Button
        Me.btnCustomFileRead = New System.Windows.Forms.Button
        Me.btnCustomDateSave = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.lblActiveDayStyle_GradationEndColor = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.lblActiveDayStyle_GradationStartColor = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.lblActiveDayStyle_BorderColor = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.cmbActiveBorderStyle = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.groupBox10 = New System.Windows.Forms.GroupBox
        Me.rdoMonthMoveActiveDateOn = New System.Windows.Forms.RadioButton
        Me.rdoMonthMoveActiveDateOff = New System.Windows.Forms.RadioButton
        Me.label52 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.groupBox9 = New System.Windows.Forms.GroupBox
        Me.rdoThisDateMoveOn = New System.Windows.Forms.RadioButton
        Me.rdoThisDateMoveOff = New System.Windows.Forms.RadioButton
        Me.Label51 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tabControl1.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tabPage2.SuspendLayout()
        Me.groupBox6.SuspendLayout()
        CType(Me.dataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.groupBox10.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.groupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.MonthCalendarM)
        Me.Panel1.Location = New System.Drawing.Point(12, 61)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(235, 216)
        Me.Panel1.TabIndex = 0
        '
        'MonthCalendarM
        '
        Me.MonthCalendarM.Location = New System.Drawing.Point(9, 8)
        Me.MonthCalendarM.Margin = New System.Windows.Forms.Padding(0)
        Me.MonthCalendarM.Name = "MonthCalendarM"
        Me.MonthCalendarM.SelectedDate = New Date(2016, 12, 22, 0, 0, 0, 0)
        Me.MonthCalendarM.Size = New System.Drawing.Size(219, 201)
        Me.MonthCalendarM.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 184)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "日付を指定します"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(128, 181)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(125, 19)
        Me.DateTimePicker1.TabIndex = 5
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Yellow
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Red
        Me.TextBox1.Location = New System.Drawing.Point(13, 10)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(768, 43)
        Me.TextBox1.TabIndex = 7
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "カレンダーコントロールを配置する場合、パネルなどのコンテナの中に配置するようにしてください。矢印キーで移動する場合に、他のコントロールにイベントを奪われて日付移動ができなな" & _
            "くなるためです。"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblEnd)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lblStart)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(42, 125)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(439, 47)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "イベント情報"
        '
        'lblEnd
        '
        Me.lblEnd.AutoSize = True
        Me.lblEnd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEnd.Location = New System.Drawing.Point(321, 21)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.Size = New System.Drawing.Size(0, 12)
        Me.lblEnd.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(256, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "終了日"
        '
        'lblStart
        '
        Me.lblStart.AutoSize = True
        Me.lblStart.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStart.Location = New System.Drawing.Point(126, 21)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(0, 12)
        Me.lblStart.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(30, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "選択(開始)日"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(46, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(373, 12)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "開始日を選択（クリック）してから、Shiftキーを押しながら終了日をクリックします。"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblMsg)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.DateTimePicker3)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.cmbStartOfWeek)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(280, 61)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(512, 208)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "設定"
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(259, 187)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(0, 12)
        Me.lblMsg.TabIndex = 13
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(373, 86)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton2.TabIndex = 4
        Me.RadioButton2.Text = "する"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(300, 86)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(52, 16)
        Me.RadioButton1.TabIndex = 3
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "しない"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(18, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(190, 12)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "カレンダー内で複数選択（MultiSelect）"
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Location = New System.Drawing.Point(300, 62)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(125, 19)
        Me.DateTimePicker3.TabIndex = 2
        Me.DateTimePicker3.Value = New Date(9998, 12, 31, 0, 0, 0, 0)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(184, 12)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "許容される日付の最大値（MaxDate）"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Location = New System.Drawing.Point(300, 39)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(125, 19)
        Me.DateTimePicker2.TabIndex = 1
        Me.DateTimePicker2.Value = New Date(1753, 1, 1, 0, 0, 0, 0)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(181, 12)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "許容される日付の最小値（MinDate）"
        '
        'cmbStartOfWeek
        '
        Me.cmbStartOfWeek.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStartOfWeek.FormattingEnabled = True
        Me.cmbStartOfWeek.Items.AddRange(New Object() {"日曜日", "月曜日"})
        Me.cmbStartOfWeek.Location = New System.Drawing.Point(300, 16)
        Me.cmbStartOfWeek.Name = "cmbStartOfWeek"
        Me.cmbStartOfWeek.Size = New System.Drawing.Size(125, 20)
        Me.cmbStartOfWeek.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(259, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "カレンダーの最初の列に表示する曜日（StartOfWeek）"
        '
        'tabControl1
        '
        Me.tabControl1.Controls.Add(Me.tabPage1)
        Me.tabControl1.Controls.Add(Me.tabPage2)
        Me.tabControl1.Controls.Add(Me.TabPage3)
        Me.tabControl1.Controls.Add(Me.TabPage5)
        Me.tabControl1.Controls.Add(Me.TabPage4)
        Me.tabControl1.Location = New System.Drawing.Point(12, 285)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        Me.tabControl1.Size = New System.Drawing.Size(791, 440)
        Me.tabControl1.TabIndex = 17
        '
        'tabPage1
        '
        Me.tabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.tabPage1.Controls.Add(Me.GroupBox3)
        Me.tabPage1.Controls.Add(Me.GroupBox4)
        Me.tabPage1.Controls.Add(Me.GroupBox5)
        Me.tabPage1.Location = New System.Drawing.Point(4, 22)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage1.Size = New System.Drawing.Size(783, 414)
        Me.tabPage1.TabIndex = 0
        Me.tabPage1.Text = "説明"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(768, 75)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "基点と期間の設定" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(23, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(729, 27)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "カレンダーに表示する日付の最小値と最大値は、MinDate プロパティとMaxDate プロパティで設定します。この最小値と最大値を超える日付には、フォーカスを移動すること" & _
            "はできません。"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(23, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(729, 21)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "カレンダーの最初の列に表示する曜日は、StartOfWeek プロパティで設定します。日曜日または月曜日が最初の列に表示されます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 89)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(768, 127)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "日付の取得と設定" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(23, 106)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(729, 19)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "フォーカスを持っている日付は、SelectedDate プロパティで取得が可能です。設定する場合は、SetDate メソッドで行ってください。"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(43, 85)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(69, 12)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "2．ClickDate"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(43, 70)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(131, 12)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "1．SelectedDateChanged"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(23, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(435, 12)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "カレンダー上の日付をクリックして日付を選択したときには、次の順序でイベントが発生します。"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(23, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(729, 29)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "カレンダー上の日付をクリックしたときには、ClickDate イベントが発生します。このとき、各イベントのClickDateEventArgs引数のDate プロパティには、該当する日付が渡されま" & _
            "す。"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 228)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(768, 180)
        Me.GroupBox5.TabIndex = 13
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "キーボード操作" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(561, 69)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(130, 12)
        Me.Label42.TabIndex = 37
        Me.Label42.Text = "日付が１年先に進みます。"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(425, 69)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(107, 12)
        Me.Label43.TabIndex = 36
        Me.Label43.Text = "［Ctrl］+［PageDown］"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(562, 52)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(127, 12)
        Me.Label40.TabIndex = 35
        Me.Label40.Text = "日付が１年前に戻ります。"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(426, 52)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(93, 12)
        Me.Label41.TabIndex = 34
        Me.Label41.Text = "［Ctrl］+［PageUp］"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(561, 35)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(140, 12)
        Me.Label38.TabIndex = 33
        Me.Label38.Text = "日付が１か月先に進みます。"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(425, 35)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(70, 12)
        Me.Label39.TabIndex = 32
        Me.Label39.Text = "［PageDown］"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(561, 18)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(147, 12)
        Me.Label36.TabIndex = 31
        Me.Label36.Text = "日付がが１か月前に戻ります。"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(425, 18)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(56, 12)
        Me.Label37.TabIndex = 30
        Me.Label37.Text = "［PageUp］"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(561, 86)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(98, 12)
        Me.Label34.TabIndex = 29
        Me.Label34.Text = "日付を選択します。"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(425, 86)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(115, 12)
        Me.Label35.TabIndex = 28
        Me.Label35.Text = "［Space］または［Enter］"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(112, 154)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(191, 12)
        Me.Label32.TabIndex = 27
        Me.Label32.Text = "日付がシステム日付に設定されれます。"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(23, 154)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 12)
        Me.Label33.TabIndex = 26
        Me.Label33.Text = "［Ctrl］+［T］"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(112, 137)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(237, 12)
        Me.Label31.TabIndex = 25
        Me.Label31.Text = "日付が表示されている月の最後の日に進みます。"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(112, 18)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(129, 12)
        Me.Label30.TabIndex = 24
        Me.Label30.Text = "日付が前の日に戻ります。"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(112, 35)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(132, 12)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "日付が次の日に進みます。"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(112, 52)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(139, 12)
        Me.Label28.TabIndex = 22
        Me.Label28.Text = "日付が１週間前に戻ります。"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(112, 69)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(142, 12)
        Me.Label27.TabIndex = 21
        Me.Label27.Text = "日付が１週間先に進みます。"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(112, 86)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(182, 12)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "日付がその週の最初の日に戻ります。"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(112, 103)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(195, 12)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "日付ががその週の最後の日に進みます。"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(112, 120)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(234, 12)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "日付が表示されている月の最初の日に戻ります。"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(23, 137)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(73, 12)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "［Ctrl］+［End］"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(23, 120)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(83, 12)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "［Ctrl］+［Home］"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(23, 103)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(36, 12)
        Me.Label21.TabIndex = 15
        Me.Label21.Text = "［End］"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(23, 86)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(46, 12)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "［Home］"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(23, 69)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "［↓］"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(23, 52)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "［↑］"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(23, 35)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 12)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "［→］"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(23, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "［←］"
        '
        'tabPage2
        '
        Me.tabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.tabPage2.Controls.Add(Me.lblRemoveDate)
        Me.tabPage2.Controls.Add(Me.btnCdDel)
        Me.tabPage2.Controls.Add(Me.btnCustomDataDel)
        Me.tabPage2.Controls.Add(Me.groupBox6)
        Me.tabPage2.Controls.Add(Me.lblCustomDateMessage)
        Me.tabPage2.Controls.Add(Me.btnCustomDateView)
        Me.tabPage2.Controls.Add(Me.dataGridView1)
        Me.tabPage2.Controls.Add(Me.btnCustomFileReadAsync)
        Me.tabPage2.Controls.Add(Me.btnCustomDateAppend)
        Me.tabPage2.Controls.Add(Me.btnCustomFileRead)
        Me.tabPage2.Controls.Add(Me.btnCustomDateSave)
        Me.tabPage2.Location = New System.Drawing.Point(4, 22)
        Me.tabPage2.Name = "tabPage2"
        Me.tabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage2.Size = New System.Drawing.Size(783, 414)
        Me.tabPage2.TabIndex = 1
        Me.tabPage2.Text = "Ver2.1.0 新機能（カスタム日付設定機能）"
        '
        'lblRemoveDate
        '
        Me.lblRemoveDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRemoveDate.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRemoveDate.Location = New System.Drawing.Point(363, 145)
        Me.lblRemoveDate.Name = "lblRemoveDate"
        Me.lblRemoveDate.Size = New System.Drawing.Size(115, 26)
        Me.lblRemoveDate.TabIndex = 27
        Me.lblRemoveDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCdDel
        '
        Me.btnCdDel.Location = New System.Drawing.Point(272, 145)
        Me.btnCdDel.Name = "btnCdDel"
        Me.btnCdDel.Size = New System.Drawing.Size(84, 26)
        Me.btnCdDel.TabIndex = 26
        Me.btnCdDel.Text = "削 除"
        Me.btnCdDel.UseVisualStyleBackColor = True
        '
        'btnCustomDataDel
        '
        Me.btnCustomDataDel.Location = New System.Drawing.Point(23, 86)
        Me.btnCustomDataDel.Name = "btnCustomDataDel"
        Me.btnCustomDataDel.Size = New System.Drawing.Size(220, 39)
        Me.btnCustomDataDel.TabIndex = 23
        Me.btnCustomDataDel.Text = "カスタム日付データの削除"
        Me.btnCustomDataDel.UseVisualStyleBackColor = True
        '
        'groupBox6
        '
        Me.groupBox6.Controls.Add(Me.btnCdAdd)
        Me.groupBox6.Controls.Add(Me.cdForeColorBtn)
        Me.groupBox6.Controls.Add(Me.cdBackColorBtn)
        Me.groupBox6.Controls.Add(Me.cdToolTip)
        Me.groupBox6.Controls.Add(Me.cdForeColor)
        Me.groupBox6.Controls.Add(Me.cdBackColor)
        Me.groupBox6.Controls.Add(Me.cdTargetDate)
        Me.groupBox6.Controls.Add(Me.label46)
        Me.groupBox6.Controls.Add(Me.label45)
        Me.groupBox6.Controls.Add(Me.label44)
        Me.groupBox6.Controls.Add(Me.Label47)
        Me.groupBox6.Location = New System.Drawing.Point(272, 6)
        Me.groupBox6.Name = "groupBox6"
        Me.groupBox6.Size = New System.Drawing.Size(481, 131)
        Me.groupBox6.TabIndex = 22
        Me.groupBox6.TabStop = False
        Me.groupBox6.Text = "データ登録"
        '
        'btnCdAdd
        '
        Me.btnCdAdd.Location = New System.Drawing.Point(377, 54)
        Me.btnCdAdd.Name = "btnCdAdd"
        Me.btnCdAdd.Size = New System.Drawing.Size(84, 62)
        Me.btnCdAdd.TabIndex = 10
        Me.btnCdAdd.Text = "登 録"
        Me.btnCdAdd.UseVisualStyleBackColor = True
        '
        'cdForeColorBtn
        '
        Me.cdForeColorBtn.Location = New System.Drawing.Point(147, 77)
        Me.cdForeColorBtn.Name = "cdForeColorBtn"
        Me.cdForeColorBtn.Size = New System.Drawing.Size(38, 23)
        Me.cdForeColorBtn.TabIndex = 9
        Me.cdForeColorBtn.Text = "..."
        Me.cdForeColorBtn.UseVisualStyleBackColor = True
        '
        'cdBackColorBtn
        '
        Me.cdBackColorBtn.Location = New System.Drawing.Point(147, 49)
        Me.cdBackColorBtn.Name = "cdBackColorBtn"
        Me.cdBackColorBtn.Size = New System.Drawing.Size(38, 23)
        Me.cdBackColorBtn.TabIndex = 8
        Me.cdBackColorBtn.Text = "..."
        Me.cdBackColorBtn.UseVisualStyleBackColor = True
        '
        'cdToolTip
        '
        Me.cdToolTip.Location = New System.Drawing.Point(108, 101)
        Me.cdToolTip.Name = "cdToolTip"
        Me.cdToolTip.Size = New System.Drawing.Size(224, 19)
        Me.cdToolTip.TabIndex = 7
        '
        'cdForeColor
        '
        Me.cdForeColor.BackColor = System.Drawing.Color.White
        Me.cdForeColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cdForeColor.Location = New System.Drawing.Point(108, 75)
        Me.cdForeColor.Name = "cdForeColor"
        Me.cdForeColor.Size = New System.Drawing.Size(33, 22)
        Me.cdForeColor.TabIndex = 6
        '
        'cdBackColor
        '
        Me.cdBackColor.BackColor = System.Drawing.Color.Green
        Me.cdBackColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cdBackColor.Location = New System.Drawing.Point(108, 49)
        Me.cdBackColor.Name = "cdBackColor"
        Me.cdBackColor.Size = New System.Drawing.Size(33, 22)
        Me.cdBackColor.TabIndex = 5
        '
        'cdTargetDate
        '
        Me.cdTargetDate.Checked = False
        Me.cdTargetDate.Location = New System.Drawing.Point(108, 26)
        Me.cdTargetDate.Name = "cdTargetDate"
        Me.cdTargetDate.Size = New System.Drawing.Size(125, 19)
        Me.cdTargetDate.TabIndex = 4
        '
        'label46
        '
        Me.label46.AutoSize = True
        Me.label46.Location = New System.Drawing.Point(26, 104)
        Me.label46.Name = "label46"
        Me.label46.Size = New System.Drawing.Size(61, 12)
        Me.label46.TabIndex = 3
        Me.label46.Text = "ツールチップ:"
        '
        'label45
        '
        Me.label45.AutoSize = True
        Me.label45.Location = New System.Drawing.Point(26, 82)
        Me.label45.Name = "label45"
        Me.label45.Size = New System.Drawing.Size(43, 12)
        Me.label45.TabIndex = 2
        Me.label45.Text = "文字色:"
        '
        'label44
        '
        Me.label44.AutoSize = True
        Me.label44.Location = New System.Drawing.Point(26, 54)
        Me.label44.Name = "label44"
        Me.label44.Size = New System.Drawing.Size(43, 12)
        Me.label44.TabIndex = 1
        Me.label44.Text = "背景色:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(26, 31)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(31, 12)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "日付:"
        '
        'lblCustomDateMessage
        '
        Me.lblCustomDateMessage.BackColor = System.Drawing.Color.White
        Me.lblCustomDateMessage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCustomDateMessage.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblCustomDateMessage.Location = New System.Drawing.Point(3, 388)
        Me.lblCustomDateMessage.Name = "lblCustomDateMessage"
        Me.lblCustomDateMessage.Size = New System.Drawing.Size(777, 23)
        Me.lblCustomDateMessage.TabIndex = 21
        Me.lblCustomDateMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCustomDateView
        '
        Me.btnCustomDateView.Location = New System.Drawing.Point(23, 334)
        Me.btnCustomDateView.Name = "btnCustomDateView"
        Me.btnCustomDateView.Size = New System.Drawing.Size(220, 39)
        Me.btnCustomDateView.TabIndex = 20
        Me.btnCustomDateView.Text = "設定済のカスタム日付データを表示"
        Me.btnCustomDateView.UseVisualStyleBackColor = True
        '
        'dataGridView1
        '
        Me.dataGridView1.AllowUserToAddRows = False
        Me.dataGridView1.AllowUserToDeleteRows = False
        Me.dataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridView1.Location = New System.Drawing.Point(272, 177)
        Me.dataGridView1.Name = "dataGridView1"
        Me.dataGridView1.RowTemplate.Height = 21
        Me.dataGridView1.Size = New System.Drawing.Size(481, 196)
        Me.dataGridView1.TabIndex = 19
        '
        'btnCustomFileReadAsync
        '
        Me.btnCustomFileReadAsync.Location = New System.Drawing.Point(23, 272)
        Me.btnCustomFileReadAsync.Name = "btnCustomFileReadAsync"
        Me.btnCustomFileReadAsync.Size = New System.Drawing.Size(220, 39)
        Me.btnCustomFileReadAsync.TabIndex = 18
        Me.btnCustomFileReadAsync.Text = "カスタム日付設定ファイル読込(非同期)"
        Me.btnCustomFileReadAsync.UseVisualStyleBackColor = True
        '
        'btnCustomDateAppend
        '
        Me.btnCustomDateAppend.Location = New System.Drawing.Point(23, 24)
        Me.btnCustomDateAppend.Name = "btnCustomDateAppend"
        Me.btnCustomDateAppend.Size = New System.Drawing.Size(220, 39)
        Me.btnCustomDateAppend.TabIndex = 16
        Me.btnCustomDateAppend.Text = "カスタム日付データの追加(ｵﾝｺｰﾃﾞｨﾝｸﾞ)"
        Me.btnCustomDateAppend.UseVisualStyleBackColor = True
        '
        'btnCustomFileRead
        '
        Me.btnCustomFileRead.Location = New System.Drawing.Point(23, 210)
        Me.btnCustomFileRead.Name = "btnCustomFileRead"
        Me.btnCustomFileRead.Size = New System.Drawing.Size(220, 39)
        Me.btnCustomFileRead.TabIndex = 15
        Me.btnCustomFileRead.Text = "カスタム日付設定ファイル読込(同期)"
        Me.btnCustomFileRead.UseVisualStyleBackColor = True
        '
        'btnCustomDateSave
        '
        Me.btnCustomDateSave.Location = New System.Drawing.Point(23, 148)
        Me.btnCustomDateSave.Name = "btnCustomDateSave"
        Me.btnCustomDateSave.Size = New System.Drawing.Size(220, 39)
        Me.btnCustomDateSave.TabIndex = 17
        Me.btnCustomDateSave.Text = "カスタム日付ファイル保存"
        Me.btnCustomDateSave.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.Label49)
        Me.TabPage3.Controls.Add(Me.cmbActiveBorderStyle)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(783, 414)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ver.2104新機能"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Button3)
        Me.GroupBox8.Controls.Add(Me.lblActiveDayStyle_GradationEndColor)
        Me.GroupBox8.Controls.Add(Me.Label55)
        Me.GroupBox8.Controls.Add(Me.Button2)
        Me.GroupBox8.Controls.Add(Me.lblActiveDayStyle_GradationStartColor)
        Me.GroupBox8.Controls.Add(Me.Label53)
        Me.GroupBox8.Location = New System.Drawing.Point(272, 94)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(257, 111)
        Me.GroupBox8.TabIndex = 17
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "グラデーションで描画"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(194, 69)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(38, 23)
        Me.Button3.TabIndex = 24
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'lblActiveDayStyle_GradationEndColor
        '
        Me.lblActiveDayStyle_GradationEndColor.BackColor = System.Drawing.Color.White
        Me.lblActiveDayStyle_GradationEndColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblActiveDayStyle_GradationEndColor.Location = New System.Drawing.Point(152, 69)
        Me.lblActiveDayStyle_GradationEndColor.Name = "lblActiveDayStyle_GradationEndColor"
        Me.lblActiveDayStyle_GradationEndColor.Size = New System.Drawing.Size(33, 22)
        Me.lblActiveDayStyle_GradationEndColor.TabIndex = 23
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(20, 74)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(113, 12)
        Me.Label55.TabIndex = 22
        Me.Label55.Text = "グラデーションの終了色"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(194, 32)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(38, 23)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lblActiveDayStyle_GradationStartColor
        '
        Me.lblActiveDayStyle_GradationStartColor.BackColor = System.Drawing.Color.SkyBlue
        Me.lblActiveDayStyle_GradationStartColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblActiveDayStyle_GradationStartColor.Location = New System.Drawing.Point(152, 32)
        Me.lblActiveDayStyle_GradationStartColor.Name = "lblActiveDayStyle_GradationStartColor"
        Me.lblActiveDayStyle_GradationStartColor.Size = New System.Drawing.Size(33, 22)
        Me.lblActiveDayStyle_GradationStartColor.TabIndex = 20
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(20, 33)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(113, 12)
        Me.Label53.TabIndex = 19
        Me.Label53.Text = "グラデーションの開始色"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button1)
        Me.GroupBox7.Controls.Add(Me.lblActiveDayStyle_BorderColor)
        Me.GroupBox7.Controls.Add(Me.Label50)
        Me.GroupBox7.Location = New System.Drawing.Point(38, 94)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(212, 111)
        Me.GroupBox7.TabIndex = 16
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "外周を四角形で描画"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(145, 32)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(38, 23)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lblActiveDayStyle_BorderColor
        '
        Me.lblActiveDayStyle_BorderColor.BackColor = System.Drawing.Color.Blue
        Me.lblActiveDayStyle_BorderColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblActiveDayStyle_BorderColor.Location = New System.Drawing.Point(103, 32)
        Me.lblActiveDayStyle_BorderColor.Name = "lblActiveDayStyle_BorderColor"
        Me.lblActiveDayStyle_BorderColor.Size = New System.Drawing.Size(33, 22)
        Me.lblActiveDayStyle_BorderColor.TabIndex = 17
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(12, 37)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(63, 12)
        Me.Label50.TabIndex = 16
        Me.Label50.Text = "境界線の色"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(36, 51)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(77, 12)
        Me.Label49.TabIndex = 15
        Me.Label49.Text = "境界線スタイル"
        '
        'cmbActiveBorderStyle
        '
        Me.cmbActiveBorderStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbActiveBorderStyle.FormattingEnabled = True
        Me.cmbActiveBorderStyle.Items.AddRange(New Object() {"外周を四角形で描画します", "グラデーションで描画します"})
        Me.cmbActiveBorderStyle.Location = New System.Drawing.Point(119, 48)
        Me.cmbActiveBorderStyle.Name = "cmbActiveBorderStyle"
        Me.cmbActiveBorderStyle.Size = New System.Drawing.Size(185, 20)
        Me.cmbActiveBorderStyle.TabIndex = 14
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(12, 22)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(520, 12)
        Me.Label48.TabIndex = 13
        Me.Label48.Text = "アクティブ日付の境界線スタイル（ActiveDayStyle プロパティ）※デザイナーからの設定も可能です。"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.groupBox10)
        Me.TabPage4.Controls.Add(Me.label52)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(783, 414)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Ver2106仕様変更"
        '
        'groupBox10
        '
        Me.groupBox10.Controls.Add(Me.rdoMonthMoveActiveDateOn)
        Me.groupBox10.Controls.Add(Me.rdoMonthMoveActiveDateOff)
        Me.groupBox10.Location = New System.Drawing.Point(23, 42)
        Me.groupBox10.Name = "groupBox10"
        Me.groupBox10.Size = New System.Drawing.Size(551, 63)
        Me.groupBox10.TabIndex = 24
        Me.groupBox10.TabStop = False
        Me.groupBox10.Text = "[前月]および[次月]ボタンを押した場合に、日付を選択するかどうかの設定"
        '
        'rdoMonthMoveActiveDateOn
        '
        Me.rdoMonthMoveActiveDateOn.AutoSize = True
        Me.rdoMonthMoveActiveDateOn.Checked = True
        Me.rdoMonthMoveActiveDateOn.Location = New System.Drawing.Point(31, 28)
        Me.rdoMonthMoveActiveDateOn.Name = "rdoMonthMoveActiveDateOn"
        Me.rdoMonthMoveActiveDateOn.Size = New System.Drawing.Size(42, 16)
        Me.rdoMonthMoveActiveDateOn.TabIndex = 6
        Me.rdoMonthMoveActiveDateOn.TabStop = True
        Me.rdoMonthMoveActiveDateOn.Text = "する"
        Me.rdoMonthMoveActiveDateOn.UseVisualStyleBackColor = True
        '
        'rdoMonthMoveActiveDateOff
        '
        Me.rdoMonthMoveActiveDateOff.AutoSize = True
        Me.rdoMonthMoveActiveDateOff.Location = New System.Drawing.Point(90, 28)
        Me.rdoMonthMoveActiveDateOff.Name = "rdoMonthMoveActiveDateOff"
        Me.rdoMonthMoveActiveDateOff.Size = New System.Drawing.Size(52, 16)
        Me.rdoMonthMoveActiveDateOff.TabIndex = 5
        Me.rdoMonthMoveActiveDateOff.Text = "しない"
        Me.rdoMonthMoveActiveDateOff.UseVisualStyleBackColor = True
        '
        'label52
        '
        Me.label52.AutoSize = True
        Me.label52.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.label52.Location = New System.Drawing.Point(12, 22)
        Me.label52.Name = "label52"
        Me.label52.Size = New System.Drawing.Size(384, 12)
        Me.label52.TabIndex = 23
        Me.label52.Text = "MonthMoveActiveDate プロパティ※デザイナーからの設定も可能です。"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.groupBox9)
        Me.TabPage5.Controls.Add(Me.Label51)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(783, 414)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Ver.2105新機能"
        '
        'groupBox9
        '
        Me.groupBox9.Controls.Add(Me.rdoThisDateMoveOn)
        Me.groupBox9.Controls.Add(Me.rdoThisDateMoveOff)
        Me.groupBox9.Location = New System.Drawing.Point(23, 42)
        Me.groupBox9.Name = "groupBox9"
        Me.groupBox9.Size = New System.Drawing.Size(551, 63)
        Me.groupBox9.TabIndex = 22
        Me.groupBox9.TabStop = False
        Me.groupBox9.Text = "表示年月押下時に現在日付に移動するかどうかの設定"
        '
        'rdoThisDateMoveOn
        '
        Me.rdoThisDateMoveOn.AutoSize = True
        Me.rdoThisDateMoveOn.Checked = True
        Me.rdoThisDateMoveOn.Location = New System.Drawing.Point(31, 28)
        Me.rdoThisDateMoveOn.Name = "rdoThisDateMoveOn"
        Me.rdoThisDateMoveOn.Size = New System.Drawing.Size(42, 16)
        Me.rdoThisDateMoveOn.TabIndex = 6
        Me.rdoThisDateMoveOn.TabStop = True
        Me.rdoThisDateMoveOn.Text = "する"
        Me.rdoThisDateMoveOn.UseVisualStyleBackColor = True
        '
        'rdoThisDateMoveOff
        '
        Me.rdoThisDateMoveOff.AutoSize = True
        Me.rdoThisDateMoveOff.Location = New System.Drawing.Point(90, 28)
        Me.rdoThisDateMoveOff.Name = "rdoThisDateMoveOff"
        Me.rdoThisDateMoveOff.Size = New System.Drawing.Size(52, 16)
        Me.rdoThisDateMoveOff.TabIndex = 5
        Me.rdoThisDateMoveOff.Text = "しない"
        Me.rdoThisDateMoveOff.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.Location = New System.Drawing.Point(12, 22)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(553, 12)
        Me.Label51.TabIndex = 21
        Me.Label51.Text = "表示年月（ThisDateMove プロパティ）押下時の動作を設定します。※デザイナーからの設定も可能です。"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(810, 727)
        Me.Controls.Add(Me.tabControl1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "サンプル For　VB"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tabControl1.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tabPage2.ResumeLayout(False)
        Me.groupBox6.ResumeLayout(False)
        Me.groupBox6.PerformLayout()
        CType(Me.dataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.groupBox10.ResumeLayout(False)
        Me.groupBox10.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.groupBox9.ResumeLayout(False)
        Me.groupBox9.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblEnd As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbStartOfWeek As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents MonthCalendarM As WiseupSoft.Win.Control.MonthCalendarM
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Private WithEvents tabControl1 As System.Windows.Forms.TabControl
    Private WithEvents tabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Private WithEvents tabPage2 As System.Windows.Forms.TabPage
    Private WithEvents groupBox6 As System.Windows.Forms.GroupBox
    Private WithEvents btnCdAdd As System.Windows.Forms.Button
    Private WithEvents cdForeColorBtn As System.Windows.Forms.Button
    Private WithEvents cdBackColorBtn As System.Windows.Forms.Button
    Private WithEvents cdToolTip As System.Windows.Forms.TextBox
    Private WithEvents cdForeColor As System.Windows.Forms.Label
    Private WithEvents cdBackColor As System.Windows.Forms.Label
    Friend WithEvents cdTargetDate As System.Windows.Forms.DateTimePicker
    Private WithEvents label46 As System.Windows.Forms.Label
    Private WithEvents label45 As System.Windows.Forms.Label
    Private WithEvents label44 As System.Windows.Forms.Label
    Private WithEvents Label47 As System.Windows.Forms.Label
    Private WithEvents lblCustomDateMessage As System.Windows.Forms.Label
    Friend WithEvents btnCustomDateView As System.Windows.Forms.Button
    Private WithEvents dataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents btnCustomFileReadAsync As System.Windows.Forms.Button
    Friend WithEvents btnCustomDateAppend As System.Windows.Forms.Button
    Friend WithEvents btnCustomFileRead As System.Windows.Forms.Button
    Friend WithEvents btnCustomDateSave As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents cmbActiveBorderStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Private WithEvents Button1 As System.Windows.Forms.Button
    Private WithEvents lblActiveDayStyle_BorderColor As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Private WithEvents Button3 As System.Windows.Forms.Button
    Private WithEvents lblActiveDayStyle_GradationEndColor As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Private WithEvents Button2 As System.Windows.Forms.Button
    Private WithEvents lblActiveDayStyle_GradationStartColor As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents btnCustomDataDel As System.Windows.Forms.Button
    Private WithEvents lblRemoveDate As System.Windows.Forms.Label
    Private WithEvents btnCdDel As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Private WithEvents groupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoMonthMoveActiveDateOn As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMonthMoveActiveDateOff As System.Windows.Forms.RadioButton
    Friend WithEvents label52 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Private WithEvents groupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoThisDateMoveOn As System.Windows.Forms.RadioButton
    Friend WithEvents rdoThisDateMoveOff As System.Windows.Forms.RadioButton
    Friend WithEvents Label51 As System.Windows.Forms.Label

End Class

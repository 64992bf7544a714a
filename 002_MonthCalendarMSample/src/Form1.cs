/*
 * Demonstrates a month-calendar control by forwarding settings from ordinary WinForms inputs to
 * its properties and showing its events in labels, message boxes and a grid. The constructor runs
 * InitializeComponent first and only then subscribes most handlers, so values set in the designer
 * code do not trigger them; Form_Load then sets the initial week start and selected date. The
 * custom-date buttons call add, save, read, clear and remove methods on the calendar. Most
 * completion events write a status line and call btnCustomDateView_Click to rebind dataGridView1,
 * whose DataSourceChanged handler then enables or disables the delete button from the row count.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using CyroTix.Win.Control;

namespace MonthCalendarMSample
{
    public class Form1 : Form
    {

        /// <summary>
        /// Order matters here: every control field is null until InitializeComponent creates it,
        /// and subscribing afterwards keeps designer assignments such as MultiSelectOff.Checked or
        /// MinDate.Value from firing these handlers during construction.
        /// </summary>
        public Form1()
        {
            InitializeComponent();
            settingDate.ValueChanged += settingDate_ValueChanged;
            MinDate.ValueChanged += MinDate_ValueChanged;
            MaxDate.ValueChanged += MaxDate_ValueChanged;
            MultiSelectOff.CheckedChanged += MultiSelect_CheckedChanged;
            MultiSelectOn.CheckedChanged += MultiSelect_CheckedChanged;
            cmbStartOfWeek.SelectedIndexChanged += cmbStartOfWeek_SelectedIndexChanged;
            MonthCalendarM.SelectedDateChanged += MonthCalendarM_SelectedDateChanged;
            MonthCalendarM.ClickDate += MonthCalendarM_ClickDate;
            MonthCalendarM.DoubleClickDate += MonthCalendarM_DoubleClickDate;
            MonthCalendarM.EnterKeyClick += MonthCalendarM_EnterKeyClick;
            MonthCalendarM.MultiDateSelected += MonthCalendarM_MultiDateSelected;
            MonthCalendarM.ArgumentOutOfRange += MonthCalendarM_ArgumentOutOfRange;
            MonthCalendarM.CustomDateAddCompleted += MonthCalendarM_CustomDateAddCompleted;
            MonthCalendarM.CustomDateSaveCompleted += MonthCalendarM_CustomDateSaveCompleted;
            MonthCalendarM.CustomDateReadCompleted += MonthCalendarM_CustomDateReadCompleted;
            MonthCalendarM.CustomDateClearCompleted += MonthCalendarM_CustomDateClearCompleted;
            MonthCalendarM.CustomDateRemoveCompleted += MonthCalendarM_CustomDateRemoveCompleted;
            // cmbActiveBorderStyle's SelectedIndexChanged handler is already wired inside
            // InitializeComponent, so moving the index from -1 to 0 here runs it at once: the
            // calendar gets the Rectangle border style, GroupBox7 is enabled and GroupBox8 is
            // disabled.
            cmbActiveBorderStyle.SelectedIndex = 0;
            // These three labels act only as colour swatches, and these assignments replace the
            // designer colours (PowderBlue replaces SkyBlue, for example); none of them is copied
            // into ActiveDayStyle until the user picks a colour through Button1, Button2 or
            // Button3.
            lblActiveDayStyle_BorderColor.BackColor = Color.Blue;
            lblActiveDayStyle_GradationStartColor.BackColor = Color.PowderBlue;
            lblActiveDayStyle_GradationEndColor.BackColor = Color.White;
            // The designer has already checked rdoThisDateMoveOn before this subscription, so the
            // calendar's ThisDateMove is not set from the radio buttons until the user changes
            // them.
            rdoThisDateMoveOn.CheckedChanged += rdoThisDateMove_CheckedChanged;
            rdoThisDateMoveOff.CheckedChanged += rdoThisDateMove_CheckedChanged;
        }
        /// <summary>
        /// Runs after the constructor. Because cmbStartOfWeek is subscribed by then, setting index
        /// 0 calls cmbStartOfWeek_SelectedIndexChanged and sets StartOfWeek from index 0.
        /// </summary>
        private void Form_Load(object sender, EventArgs e)
        {
            cmbStartOfWeek.SelectedIndex = 0;
            // DateTime.Today has no time part, so the selected date is midnight today.
            MonthCalendarM.SelectedDate = DateTime.Today;
            // lblStart is written directly, so the label is filled whether or not the assignment
            // above raised SelectedDateChanged.
            lblStart.Text = MonthCalendarM.SelectedDate.ToString("yyyy/MM/dd");
        }

        #region 基本機能

        private void settingDate_ValueChanged(object sender, EventArgs e)
        {
            // The picker's Value is passed as it is, including any time-of-day part it holds.
            MonthCalendarM.SelectedDate = settingDate.Value;
        }

        private void MinDate_ValueChanged(object sender, EventArgs e)
        {
            MonthCalendarM.MinDate = MinDate.Value;
        }

        private void MaxDate_ValueChanged(object sender, EventArgs e)
        {
            MonthCalendarM.MaxDate = MaxDate.Value;
        }

        /// <summary>
        /// Both radio buttons share this handler, so one switch raises it twice (once for the
        /// button that is cleared and once for the one that is checked); both calls read
        /// MultiSelectOff.Checked and apply the same final state.
        /// </summary>
        private void MultiSelect_CheckedChanged(object sender, EventArgs e)
        {
            if (MultiSelectOff.Checked)
            {
                MonthCalendarM.MultiSelect = MultiSelect.Off;
                MultiSelMsgLabel.Visible = false;
            }
            else
            {
                MonthCalendarM.MultiSelect = MultiSelect.On;
                MultiSelMsgLabel.Visible = true;
            }
        }

        private void cmbStartOfWeek_SelectedIndexChanged(object sender, EventArgs e)
        {
            // The cast relies on the combo's item order matching the StartOfWeek values: index 0
            // is the Sunday item and index 1 is the Monday item.
            MonthCalendarM.StartOfWeek = (StartOfWeek)cmbStartOfWeek.SelectedIndex;
        }

        /// <summary>
        /// Clearing lblMsg removes any out-of-range warning left by
        /// MonthCalendarM_ArgumentOutOfRange.
        /// </summary>
        private void MonthCalendarM_ClickDate(object sender, ClickDateEventArgs e)
        {
            lblStart.Text = e.Date.ToString("yyyy/MM/dd");
            lblMsg.Text = null;
        }

        /// <summary>
        /// The event arguments carry no date, so the message reads SelectedDate from the calendar
        /// itself.
        /// </summary>
        private void MonthCalendarM_DoubleClickDate(object sender, EventArgs e)
        {
            MessageBox.Show(string.Format("日付がダブルクリックされました。選択日:{0}", MonthCalendarM.SelectedDate.ToString("yyyy/MM/dd")));
        }

        private void MonthCalendarM_EnterKeyClick(object sender, EventArgs e)
        {
            MessageBox.Show("[Enter]キーが押下されました。");
        }

        /// <summary>
        /// In multi-select mode the range arrives as Start and End. Start goes to lblStart, the
        /// same label that single clicks use, and End goes to lblEnd.
        /// </summary>
        private void MonthCalendarM_MultiDateSelected(object sender, DateRangeEventArgs e)
        {
            lblStart.Text = e.Start.ToString("yyyy/MM/dd");
            lblEnd.Text = e.End.ToString("yyyy/MM/dd");
            lblMsg.Text = null;
        }

        /// <summary>
        /// The warning stays visible until the next click, range selection or SelectedDateChanged
        /// clears lblMsg.
        /// </summary>
        public void MonthCalendarM_ArgumentOutOfRange(object sender, EventArgs e)
        {
            lblMsg.Text = "最小値から最大値以外の日付が設定されました。";
        }

        #endregion 基本機能

        #region ver2.1.0 新機能（カスタム日付設定機能）

        /// <summary>
        /// A synchronous read; any exception it throws is shown in an error box, and the status
        /// line is updated by MonthCalendarM_CustomDateReadCompleted.
        /// </summary>
        private void btnCustomFileRead_Click(object sender, EventArgs e)
        {
            try
            {
                MonthCalendarM.CustomDateFileRead();
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        /// <summary>
        /// The form is passed to the asynchronous read. This try block only covers what happens
        /// before the call returns, so any later outcome arrives through CustomDateReadCompleted.
        /// </summary>
        private void btnCustomFileReadAsync_Click(object sender, EventArgs e)
        {
            try
            {
                MonthCalendarM.CustomDateFileReadAsync(this);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        /// <summary>
        /// Unlike the add, save, remove and clear completion handlers, this one does not rebind
        /// dataGridView1, so newly read entries appear in the grid only after the view button is
        /// pressed.
        /// </summary>
        private void MonthCalendarM_CustomDateReadCompleted(object sender, CustomDateReadCompletedEventArgs e)
        {
            try
            {
                lblCustomDateMessage.Text = string.Format("カスタム日付設定ファイル[{0} の読込みが完了しました...", e.ReadFile);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        /// <summary>
        /// Adds sample entries for the current month in three ways: a single CustomDate, several at
        /// once through one call, and one built property by property. Days 5 to 24 exist in every
        /// month, so these DateTime constructors cannot throw for the day value.
        /// </summary>
        private void btnCustomDateAppend_Click(object sender, EventArgs e)
        {
            try
            {
                MonthCalendarM.CustomDateAdd(new CustomDate(new DateTime(DateTime.Now.Year, DateTime.Now.Month, 5), Color.Blue, Color.White, "特別な日"));
                MonthCalendarM.CustomDateAdd(new CustomDate(new DateTime(DateTime.Now.Year, DateTime.Now.Month, 23), Color.Red, Color.White, "休暇"),
                                             new CustomDate(new DateTime(DateTime.Now.Year, DateTime.Now.Month, 24), Color.Red, Color.White, "休暇"),
                                             new CustomDate(new DateTime(DateTime.Now.Year, DateTime.Now.Month, 10), Color.Red, Color.White, "カスタム日付上書き"),
                                             new CustomDate(new DateTime(DateTime.Now.Year, DateTime.Now.Month, 17), Color.Red, Color.White, "カスタム日付上書き"));

                CustomDate cd = new CustomDate();
                cd.TargetDate = new DateTime(DateTime.Now.Year, DateTime.Now.Month, 15);
                cd.BackColor = Color.Blue;
                cd.ForeColor = Color.White;
                cd.ToolTip = "誕生日";
                MonthCalendarM.CustomDateAdd(cd);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        private void btnCdAdd_Click(object sender, EventArgs e)
        {
            try
            {
                // The two colours are read from the swatch labels' BackColor, which the "..."
                // buttons update. The date comes from cdTargetDate, which
                // MonthCalendarM_SelectedDateChanged keeps in step with the calendar's selection.
                MonthCalendarM.CustomDateAdd(new CustomDate(cdTargetDate.Value, cdBackColor.BackColor, cdForeColor.BackColor, cdToolTip.Text));
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }

        }

        /// <summary>
        /// The dialog opens on the swatch's current colour. Cancelling leaves the swatch unchanged,
        /// and the using block disposes the dialog either way.
        /// </summary>
        private void cdBackColorBtn_Click(object sender, EventArgs e)
        {
            try
            {
                using (ColorDialog dlg = new ColorDialog())
                {
                    dlg.Color = cdBackColor.BackColor;
                    if (dlg.ShowDialog() == DialogResult.OK)
                        cdBackColor.BackColor = dlg.Color;
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        private void cdForeColorBtn_Click(object sender, EventArgs e)
        {
            try
            {
                using (ColorDialog dlg = new ColorDialog())
                {
                    dlg.Color = cdForeColor.BackColor;
                    if (dlg.ShowDialog() == DialogResult.OK)
                        cdForeColor.BackColor = dlg.Color;
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }

        }

        /// <summary>
        /// Calls the view handler directly to rebind the grid. The sender passed here is the
        /// calendar, which btnCustomDateView_Click does not read.
        /// </summary>
        private void MonthCalendarM_CustomDateAddCompleted(object sender, CustomDateAddEventArgs e)
        {
            try
            {
                lblCustomDateMessage.Text = string.Format("カスタム日付が登録されました。{0}", e.Value.TargetDate.ToString("yyyy/MM/dd"));
                btnCustomDateView_Click(sender, EventArgs.Empty);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        private void btnCustomDateSave_Click(object sender, EventArgs e)
        {
            try
            {
                MonthCalendarM.CustomDateFileSave();
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        /// <summary>
        /// Refreshes the status line and the grid. Unlike most handlers in this form, it has no
        /// try/catch, so an exception here is not turned into a message box.
        /// </summary>
        private void MonthCalendarM_CustomDateSaveCompleted(object sender, CustomDateSaveCompletedEventArgs e)
        {
            lblCustomDateMessage.Text = string.Format("カスタム日付設定ファイル[{0} の保存が完了しました...", e.SaveFile);
            btnCustomDateView_Click(sender, EventArgs.Empty);
        }

        /// <summary>
        /// Shared refresh point: the add, save, remove and clear completion handlers all call this
        /// to rebind the grid to the calendar's CustomDate collection.
        /// </summary>
        private void btnCustomDateView_Click(object sender, EventArgs e)
        {
            try
            {
                // Whenever this assignment changes the data source,
                // dataGridView1_DataSourceChanged recomputes whether the delete button is enabled.
                dataGridView1.DataSource = MonthCalendarM.CustomDate;
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        /// <summary>
        /// A single-date change copies the date into cdTargetDate so the next registration targets
        /// it, and clears lblEnd because no range is active.
        /// </summary>
        private void MonthCalendarM_SelectedDateChanged(object sender, EventArgs e)
        {
            lblStart.Text = MonthCalendarM.SelectedDate.ToString("yyyy/MM/dd");
            cdTargetDate.Value = MonthCalendarM.SelectedDate;
            lblEnd.Text = null;
            lblMsg.Text = null;
        }

        private void btnCustomDataDel_Click(object sender, EventArgs e)
        {
            try
            {
                MonthCalendarM.CustomDateClear(); // カスタム日付をクリアします
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        /// <summary>
        /// Reads the first selected cell as a DateTime. If no cell is selected, or the cell is not
        /// a date, the exception goes to the catch block and is shown. The ContainsKey guard means
        /// CustomDateRemove is called only for dates the calendar holds.
        /// </summary>
        private void btnCdDel_Click(object sender, EventArgs e)
        {
            try
            {
                DateTime targetDate = (DateTime)dataGridView1.SelectedCells[0].Value;
                if (MonthCalendarM.ContainsKey(targetDate))
                {
                    // 指定した日付のカスタム日付を削除します
                    MonthCalendarM.CustomDateRemove(targetDate);
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        /// <summary>
        /// Shows the removed date, then rebinds the grid so the deleted row disappears and the
        /// delete button's state is recomputed.
        /// </summary>
        private void MonthCalendarM_CustomDateRemoveCompleted(object sender, CustomDateRemoveEventArgs e)
        {
            lblCustomDateMessage.Text = string.Format("カスタム日付データ {0} が削除されました...", e.Value.ToString("yyyy/MM/dd"));
            btnCustomDateView_Click(sender, EventArgs.Empty);
        }

        private void MonthCalendarM_CustomDateClearCompleted(object sender, EventArgs e)
        {
            lblCustomDateMessage.Text = "カスタム日付データすべての削除が正常に完了しました...";
            btnCustomDateView_Click(sender, EventArgs.Empty);
        }

        /// <summary>
        /// AllowUserToAddRows is false, so no placeholder row is counted: an empty CustomDate
        /// collection gives 0 rows and disables btnCdDel.
        /// </summary>
        private void dataGridView1_DataSourceChanged(object sender, EventArgs e)
        {
            try
            {
                btnCdDel.Enabled = dataGridView1.Rows.Count > 0;
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        #endregion  ver2.1.0 新機能（カスタム日付設定機能）

        #region Ver2.1.0.4 新機能

        /// <summary>
        /// Index 0 selects Rectangle and any other index selects Gradation. Only the colour group
        /// that matches the chosen style stays enabled.
        /// </summary>
        private void cmbActiveBorderStyle_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (cmbActiveBorderStyle.SelectedIndex == 0)
            {
                // 外周を四角形で描画
                MonthCalendarM.ActiveDayStyle.BorderStyle = ActiveBorderStyle.Rectangle;
                GroupBox7.Enabled = true;
                GroupBox8.Enabled = false;
            }
            else
            {
                // グラデーションで描画
                MonthCalendarM.ActiveDayStyle.BorderStyle = ActiveBorderStyle.Gradation;
                GroupBox7.Enabled = false;
                GroupBox8.Enabled = true;
            }
        }

        /// <summary>
        /// The chosen colour goes to three places: the swatch label, CtrlStyle.ActiveBorder and
        /// ActiveDayStyle.BorderColor.
        /// </summary>
        private void Button1_Click(object sender, EventArgs e)
        {
            try
            {
                using (ColorDialog dlg = new ColorDialog())
                {
                    dlg.Color = lblActiveDayStyle_BorderColor.BackColor;
                    if (dlg.ShowDialog() == DialogResult.OK)
                    {
                        lblActiveDayStyle_BorderColor.BackColor = dlg.Color;
                        MonthCalendarM.CtrlStyle.ActiveBorder = dlg.Color;
                        MonthCalendarM.ActiveDayStyle.BorderColor = dlg.Color;
                    }
                }

            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }

        }

        /// <summary>
        /// Sets the gradation start colour on both the swatch and ActiveDayStyle. It has a visible
        /// effect only while the Gradation style is selected.
        /// </summary>
        private void Button2_Click(object sender, EventArgs e)
        {
            try
            {
                using (ColorDialog dlg = new ColorDialog())
                {
                    dlg.Color = lblActiveDayStyle_GradationStartColor.BackColor;
                    if (dlg.ShowDialog() == DialogResult.OK)
                    {
                        lblActiveDayStyle_GradationStartColor.BackColor = dlg.Color;
                        MonthCalendarM.ActiveDayStyle.GradationStartColor = dlg.Color;
                    }
                }

            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        private void Button3_Click(object sender, EventArgs e)
        {
            try
            {
                using (ColorDialog dlg = new ColorDialog())
                {
                    dlg.Color = lblActiveDayStyle_GradationEndColor.BackColor;
                    if (dlg.ShowDialog() == DialogResult.OK)
                    {
                        lblActiveDayStyle_GradationEndColor.BackColor = dlg.Color;
                        MonthCalendarM.ActiveDayStyle.GradationEndColor = dlg.Color;
                    }
                }

            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        #endregion Ver2.1.0.4新機能

        #region Ver2.1.0.5新機能
        /// <summary>
        /// Shared by both radio buttons, which means two calls per switch; each call sets
        /// ThisDateMove from rdoThisDateMoveOn alone, so the final value is the same.
        /// </summary>
        private void rdoThisDateMove_CheckedChanged(object sender, EventArgs e)
        {
            if (rdoThisDateMoveOn.Checked)
            {
                MonthCalendarM.ThisDateMove = true;
            }
            else
            {
                MonthCalendarM.ThisDateMove = false;
            }
        }

        #endregion Ver2.1.0.5新機能

        #region Ver2.1.0.6仕様変更

        /// <summary>
        /// Wired inside InitializeComponent after the designer has already checked the "On" button,
        /// so no call happens during construction. As with the other radio pairs, it runs once for
        /// each button that changes.
        /// </summary>
        private void rdoMonthMoveActiveDate_CheckedChanged(object sender, EventArgs e)
        {
            if (rdoMonthMoveActiveDateOn.Checked)
            {
                MonthCalendarM.MonthMoveActiveDate = true;
            }
            else
            {
                MonthCalendarM.MonthMoveActiveDate = false;
            }
        }

        #endregion Ver2.1.0.6仕様変更

        #region フォーム デザイナー

        internal Label Label36;
        internal Label Label37;
        internal Label Label34;
        internal Label Label35;
        internal Label Label32;
        internal Label Label33;
        internal Label Label31;
        internal Button btnCustomDateAppend;
        internal Label Label42;
        internal Label Label43;
        internal Label Label40;
        internal Label Label41;
        internal Label Label38;
        internal Label Label39;
        internal Label Label30;
        internal Label Label29;
        internal Button btnCustomDateSave;
        internal Button btnCustomFileRead;
        internal Label Label28;
        internal Label Label27;
        internal GroupBox GroupBox5;
        internal Label Label26;
        internal Label Label25;
        internal Label Label24;
        internal Label Label23;
        internal Label Label22;
        internal Label Label21;
        internal Label Label20;
        internal Label Label19;
        internal Label Label18;
        internal Label Label17;
        internal Label Label16;
        internal GroupBox GroupBox2;
        /// <summary>
        /// Red status label that the out-of-range handler fills and the click, range and selection
        /// handlers clear.
        /// </summary>
        internal Label lblMsg;
        internal RadioButton MultiSelectOn;
        internal GroupBox GroupBox1;
        internal Label lblEnd;
        internal Label Label5;
        internal Label lblStart;
        internal Label Label2;
        internal DateTimePicker settingDate;
        /// <summary>
        /// Hint about Shift+click range selection, shown only while multi-select is on.
        /// </summary>
        internal Label MultiSelMsgLabel;
        internal Label Label1;
        internal RadioButton MultiSelectOff;
        internal Label Label9;
        internal DateTimePicker MaxDate;
        internal Label Label8;
        internal DateTimePicker MinDate;
        internal Label Label7;
        internal ComboBox cmbStartOfWeek;
        internal Label Label6;
        internal Label Label12;
        internal TextBox TextBox1;
        internal Label Label15;
        internal GroupBox GroupBox4;
        internal Label Label14;
        internal Label Label13;
        internal Label Label11;
        internal GroupBox GroupBox3;
        internal Label Label10;
        internal Label Label3;
        internal Panel Panel1;
        internal Button btnCustomFileReadAsync;
        private TabControl tabControl1;
        private TabPage tabPage1;
        private TabPage tabPage2;
        internal Button btnCustomDateView;
        private DataGridView dataGridView1;
        private Label lblCustomDateMessage;
        private GroupBox groupBox6;
        private Button btnCdAdd;
        private Button cdForeColorBtn;
        private Button cdBackColorBtn;
        private TextBox cdToolTip;
        /// <summary>
        /// Used as a colour swatch: its BackColor holds the text colour for the next custom date.
        /// </summary>
        private Label cdForeColor;
        /// <summary>
        /// Used as a colour swatch: its BackColor holds the background colour for the next custom
        /// date.
        /// </summary>
        private Label cdBackColor;
        internal DateTimePicker cdTargetDate;
        private Label label46;
        private Label label45;
        private Label label44;
        private Label label4;
        internal Button btnCustomDataDel;
        private Button btnCdDel;
        private Label lblRemoveDate;
        /// <summary>
        /// The field has the same name as its type. In member-access expressions such as
        /// MonthCalendarM.SelectedDate, C# resolves the name to this instance.
        /// </summary>
        private MonthCalendarM MonthCalendarM;
        private TabPage tabPage3;
        internal GroupBox GroupBox8;
        private Button Button3;
        private Label lblActiveDayStyle_GradationEndColor;
        internal Label Label55;
        private Button Button2;
        private Label lblActiveDayStyle_GradationStartColor;
        internal Label Label53;
        internal GroupBox GroupBox7;
        private Button Button1;
        private Label lblActiveDayStyle_BorderColor;
        internal Label Label50;
        internal Label Label49;
        internal ComboBox cmbActiveBorderStyle;
        internal Label Label48;
        private TabPage tabPage4;
        internal Label label47;
        private GroupBox groupBox9;
        internal RadioButton rdoThisDateMoveOn;
        internal RadioButton rdoThisDateMoveOff;
        private TabPage tabPage5;
        private GroupBox groupBox10;
        internal RadioButton rdoMonthMoveActiveDateOn;
        internal RadioButton rdoMonthMoveActiveDateOff;
        internal Label label52;
        /// <summary>
        /// InitializeComponent never assigns this, so Dispose's null check skips it and disposal is
        /// left to base.Dispose.
        /// </summary>
        private IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Creates and arranges every control. SuspendLayout and BeginInit defer layout until the
        /// matching Resume and EndInit calls at the end. Buttons, the grid, cmbActiveBorderStyle
        /// and the MonthMoveActiveDate radio buttons get their handlers here, while the rest are
        /// subscribed in the constructor, so property values set here fire only the handlers
        /// already attached when they are set.
        /// </summary>
        private void InitializeComponent()
        {
            Label36 = new Label();
            Label37 = new Label();
            Label34 = new Label();
            Label35 = new Label();
            Label32 = new Label();
            Label33 = new Label();
            Label31 = new Label();
            btnCustomDateAppend = new Button();
            Label42 = new Label();
            Label43 = new Label();
            Label40 = new Label();
            Label41 = new Label();
            Label38 = new Label();
            Label39 = new Label();
            Label30 = new Label();
            Label29 = new Label();
            btnCustomDateSave = new Button();
            btnCustomFileReadAsync = new Button();
            btnCustomFileRead = new Button();
            Label28 = new Label();
            Label27 = new Label();
            GroupBox5 = new GroupBox();
            Label26 = new Label();
            Label25 = new Label();
            Label24 = new Label();
            Label23 = new Label();
            Label22 = new Label();
            Label21 = new Label();
            Label20 = new Label();
            Label19 = new Label();
            Label18 = new Label();
            Label17 = new Label();
            Label16 = new Label();
            GroupBox2 = new GroupBox();
            lblMsg = new Label();
            MultiSelectOn = new RadioButton();
            GroupBox1 = new GroupBox();
            lblEnd = new Label();
            Label5 = new Label();
            lblStart = new Label();
            Label2 = new Label();
            settingDate = new DateTimePicker();
            MultiSelMsgLabel = new Label();
            Label1 = new Label();
            MultiSelectOff = new RadioButton();
            Label9 = new Label();
            MaxDate = new DateTimePicker();
            Label8 = new Label();
            MinDate = new DateTimePicker();
            Label7 = new Label();
            cmbStartOfWeek = new ComboBox();
            Label6 = new Label();
            Label12 = new Label();
            TextBox1 = new TextBox();
            Label15 = new Label();
            GroupBox4 = new GroupBox();
            Label14 = new Label();
            Label13 = new Label();
            Label11 = new Label();
            GroupBox3 = new GroupBox();
            Label10 = new Label();
            Label3 = new Label();
            Panel1 = new Panel();
            MonthCalendarM = new MonthCalendarM();
            tabControl1 = new TabControl();
            tabPage1 = new TabPage();
            tabPage2 = new TabPage();
            lblRemoveDate = new Label();
            btnCdDel = new Button();
            btnCustomDataDel = new Button();
            groupBox6 = new GroupBox();
            btnCdAdd = new Button();
            cdForeColorBtn = new Button();
            cdBackColorBtn = new Button();
            cdToolTip = new TextBox();
            cdForeColor = new Label();
            cdBackColor = new Label();
            cdTargetDate = new DateTimePicker();
            label46 = new Label();
            label45 = new Label();
            label44 = new Label();
            label4 = new Label();
            lblCustomDateMessage = new Label();
            btnCustomDateView = new Button();
            dataGridView1 = new DataGridView();
            tabPage3 = new TabPage();
            GroupBox8 = new GroupBox();
            Button3 = new Button();
            lblActiveDayStyle_GradationEndColor = new Label();
            Label55 = new Label();
            Button2 = new Button();
            lblActiveDayStyle_GradationStartColor = new Label();
            Label53 = new Label();
            GroupBox7 = new GroupBox();
            Button1 = new Button();
            lblActiveDayStyle_BorderColor = new Label();
            Label50 = new Label();
            Label49 = new Label();
            cmbActiveBorderStyle = new ComboBox();
            Label48 = new Label();
            tabPage4 = new TabPage();
            groupBox9 = new GroupBox();
            rdoThisDateMoveOn = new RadioButton();
            rdoThisDateMoveOff = new RadioButton();
            label47 = new Label();
            tabPage5 = new TabPage();
            groupBox10 = new GroupBox();
            rdoMonthMoveActiveDateOn = new RadioButton();
            rdoMonthMoveActiveDateOff = new RadioButton();
            label52 = new Label();
            GroupBox5.SuspendLayout();
            GroupBox2.SuspendLayout();
            GroupBox1.SuspendLayout();
            GroupBox4.SuspendLayout();
            GroupBox3.SuspendLayout();
            Panel1.SuspendLayout();
            tabControl1.SuspendLayout();
            tabPage1.SuspendLayout();
            tabPage2.SuspendLayout();
            groupBox6.SuspendLayout();
            ((ISupportInitialize)dataGridView1).BeginInit();
            tabPage3.SuspendLayout();
            GroupBox8.SuspendLayout();
            GroupBox7.SuspendLayout();
            tabPage4.SuspendLayout();
            groupBox9.SuspendLayout();
            tabPage5.SuspendLayout();
            groupBox10.SuspendLayout();
            SuspendLayout();
            //
            // Label36
            //
            Label36.AutoSize = true;
            Label36.Location = new Point(561, 18);
            Label36.Name = "Label36";
            Label36.Size = new Size(147, 12);
            Label36.TabIndex = 31;
            Label36.Text = "日付がが１か月前に戻ります。";
            //
            // Label37
            //
            Label37.AutoSize = true;
            Label37.Location = new Point(425, 18);
            Label37.Name = "Label37";
            Label37.Size = new Size(56, 12);
            Label37.TabIndex = 30;
            Label37.Text = "［PageUp］";
            //
            // Label34
            //
            Label34.AutoSize = true;
            Label34.Location = new Point(561, 86);
            Label34.Name = "Label34";
            Label34.Size = new Size(98, 12);
            Label34.TabIndex = 29;
            Label34.Text = "日付を選択します。";
            //
            // Label35
            //
            Label35.AutoSize = true;
            Label35.Location = new Point(425, 86);
            Label35.Name = "Label35";
            Label35.Size = new Size(115, 12);
            Label35.TabIndex = 28;
            Label35.Text = "［Space］または［Enter］";
            //
            // Label32
            //
            Label32.AutoSize = true;
            Label32.Location = new Point(112, 154);
            Label32.Name = "Label32";
            Label32.Size = new Size(191, 12);
            Label32.TabIndex = 27;
            Label32.Text = "日付がシステム日付に設定されれます。";
            //
            // Label33
            //
            Label33.AutoSize = true;
            Label33.Location = new Point(23, 154);
            Label33.Name = "Label33";
            Label33.Size = new Size(61, 12);
            Label33.TabIndex = 26;
            Label33.Text = "［Ctrl］+［T］";
            //
            // Label31
            //
            Label31.AutoSize = true;
            Label31.Location = new Point(112, 137);
            Label31.Name = "Label31";
            Label31.Size = new Size(237, 12);
            Label31.TabIndex = 25;
            Label31.Text = "日付が表示されている月の最後の日に進みます。";
            //
            // btnCustomDateAppend
            //
            btnCustomDateAppend.Location = new Point(23, 24);
            btnCustomDateAppend.Name = "btnCustomDateAppend";
            btnCustomDateAppend.Size = new Size(220, 39);
            btnCustomDateAppend.TabIndex = 16;
            btnCustomDateAppend.Text = "カスタム日付データの追加(ｵﾝｺｰﾃﾞｨﾝｸﾞ)";
            btnCustomDateAppend.UseVisualStyleBackColor = true;
            btnCustomDateAppend.Click += btnCustomDateAppend_Click;
            //
            // Label42
            //
            Label42.AutoSize = true;
            Label42.Location = new Point(561, 69);
            Label42.Name = "Label42";
            Label42.Size = new Size(130, 12);
            Label42.TabIndex = 37;
            Label42.Text = "日付が１年先に進みます。";
            //
            // Label43
            //
            Label43.AutoSize = true;
            Label43.Location = new Point(425, 69);
            Label43.Name = "Label43";
            Label43.Size = new Size(107, 12);
            Label43.TabIndex = 36;
            Label43.Text = "［Ctrl］+［PageDown］";
            //
            // Label40
            //
            Label40.AutoSize = true;
            Label40.Location = new Point(562, 52);
            Label40.Name = "Label40";
            Label40.Size = new Size(127, 12);
            Label40.TabIndex = 35;
            Label40.Text = "日付が１年前に戻ります。";
            //
            // Label41
            //
            Label41.AutoSize = true;
            Label41.Location = new Point(426, 52);
            Label41.Name = "Label41";
            Label41.Size = new Size(93, 12);
            Label41.TabIndex = 34;
            Label41.Text = "［Ctrl］+［PageUp］";
            //
            // Label38
            //
            Label38.AutoSize = true;
            Label38.Location = new Point(561, 35);
            Label38.Name = "Label38";
            Label38.Size = new Size(140, 12);
            Label38.TabIndex = 33;
            Label38.Text = "日付が１か月先に進みます。";
            //
            // Label39
            //
            Label39.AutoSize = true;
            Label39.Location = new Point(425, 35);
            Label39.Name = "Label39";
            Label39.Size = new Size(70, 12);
            Label39.TabIndex = 32;
            Label39.Text = "［PageDown］";
            //
            // Label30
            //
            Label30.AutoSize = true;
            Label30.Location = new Point(112, 18);
            Label30.Name = "Label30";
            Label30.Size = new Size(129, 12);
            Label30.TabIndex = 24;
            Label30.Text = "日付が前の日に戻ります。";
            //
            // Label29
            //
            Label29.AutoSize = true;
            Label29.Location = new Point(112, 35);
            Label29.Name = "Label29";
            Label29.Size = new Size(132, 12);
            Label29.TabIndex = 23;
            Label29.Text = "日付が次の日に進みます。";
            //
            // btnCustomDateSave
            //
            btnCustomDateSave.Location = new Point(23, 148);
            btnCustomDateSave.Name = "btnCustomDateSave";
            btnCustomDateSave.Size = new Size(220, 39);
            btnCustomDateSave.TabIndex = 17;
            btnCustomDateSave.Text = "カスタム日付ファイル保存";
            btnCustomDateSave.UseVisualStyleBackColor = true;
            btnCustomDateSave.Click += btnCustomDateSave_Click;
            //
            // btnCustomFileReadAsync
            //
            btnCustomFileReadAsync.Location = new Point(23, 272);
            btnCustomFileReadAsync.Name = "btnCustomFileReadAsync";
            btnCustomFileReadAsync.Size = new Size(220, 39);
            btnCustomFileReadAsync.TabIndex = 18;
            btnCustomFileReadAsync.Text = "カスタム日付設定ファイル読込(非同期)";
            btnCustomFileReadAsync.UseVisualStyleBackColor = true;
            btnCustomFileReadAsync.Click += btnCustomFileReadAsync_Click;
            //
            // btnCustomFileRead
            //
            btnCustomFileRead.Location = new Point(23, 210);
            btnCustomFileRead.Name = "btnCustomFileRead";
            btnCustomFileRead.Size = new Size(220, 39);
            btnCustomFileRead.TabIndex = 15;
            btnCustomFileRead.Text = "カスタム日付設定ファイル読込(同期)";
            btnCustomFileRead.UseVisualStyleBackColor = true;
            btnCustomFileRead.Click += btnCustomFileRead_Click;
            //
            // Label28
            //
            Label28.AutoSize = true;
            Label28.Location = new Point(112, 52);
            Label28.Name = "Label28";
            Label28.Size = new Size(139, 12);
            Label28.TabIndex = 22;
            Label28.Text = "日付が１週間前に戻ります。";
            //
            // Label27
            //
            Label27.AutoSize = true;
            Label27.Location = new Point(112, 69);
            Label27.Name = "Label27";
            Label27.Size = new Size(142, 12);
            Label27.TabIndex = 21;
            Label27.Text = "日付が１週間先に進みます。";
            //
            // GroupBox5
            //
            GroupBox5.Anchor = AnchorStyles.Bottom | AnchorStyles.Left;
            GroupBox5.Controls.Add(Label42);
            GroupBox5.Controls.Add(Label43);
            GroupBox5.Controls.Add(Label40);
            GroupBox5.Controls.Add(Label41);
            GroupBox5.Controls.Add(Label38);
            GroupBox5.Controls.Add(Label39);
            GroupBox5.Controls.Add(Label36);
            GroupBox5.Controls.Add(Label37);
            GroupBox5.Controls.Add(Label34);
            GroupBox5.Controls.Add(Label35);
            GroupBox5.Controls.Add(Label32);
            GroupBox5.Controls.Add(Label33);
            GroupBox5.Controls.Add(Label31);
            GroupBox5.Controls.Add(Label30);
            GroupBox5.Controls.Add(Label29);
            GroupBox5.Controls.Add(Label28);
            GroupBox5.Controls.Add(Label27);
            GroupBox5.Controls.Add(Label26);
            GroupBox5.Controls.Add(Label25);
            GroupBox5.Controls.Add(Label24);
            GroupBox5.Controls.Add(Label23);
            GroupBox5.Controls.Add(Label22);
            GroupBox5.Controls.Add(Label21);
            GroupBox5.Controls.Add(Label20);
            GroupBox5.Controls.Add(Label19);
            GroupBox5.Controls.Add(Label18);
            GroupBox5.Controls.Add(Label17);
            GroupBox5.Controls.Add(Label16);
            GroupBox5.Location = new Point(6, 228);
            GroupBox5.Name = "GroupBox5";
            GroupBox5.Size = new Size(768, 172);
            GroupBox5.TabIndex = 13;
            GroupBox5.TabStop = false;
            GroupBox5.Text = "キーボード操作\r\n";
            //
            // Label26
            //
            Label26.AutoSize = true;
            Label26.Location = new Point(112, 86);
            Label26.Name = "Label26";
            Label26.Size = new Size(182, 12);
            Label26.TabIndex = 20;
            Label26.Text = "日付がその週の最初の日に戻ります。";
            //
            // Label25
            //
            Label25.AutoSize = true;
            Label25.Location = new Point(112, 103);
            Label25.Name = "Label25";
            Label25.Size = new Size(195, 12);
            Label25.TabIndex = 19;
            Label25.Text = "日付ががその週の最後の日に進みます。";
            //
            // Label24
            //
            Label24.AutoSize = true;
            Label24.Location = new Point(112, 120);
            Label24.Name = "Label24";
            Label24.Size = new Size(234, 12);
            Label24.TabIndex = 18;
            Label24.Text = "日付が表示されている月の最初の日に戻ります。";
            //
            // Label23
            //
            Label23.AutoSize = true;
            Label23.Location = new Point(23, 137);
            Label23.Name = "Label23";
            Label23.Size = new Size(73, 12);
            Label23.TabIndex = 17;
            Label23.Text = "［Ctrl］+［End］";
            //
            // Label22
            //
            Label22.AutoSize = true;
            Label22.Location = new Point(23, 120);
            Label22.Name = "Label22";
            Label22.Size = new Size(83, 12);
            Label22.TabIndex = 16;
            Label22.Text = "［Ctrl］+［Home］";
            //
            // Label21
            //
            Label21.AutoSize = true;
            Label21.Location = new Point(23, 103);
            Label21.Name = "Label21";
            Label21.Size = new Size(36, 12);
            Label21.TabIndex = 15;
            Label21.Text = "［End］";
            //
            // Label20
            //
            Label20.AutoSize = true;
            Label20.Location = new Point(23, 86);
            Label20.Name = "Label20";
            Label20.Size = new Size(46, 12);
            Label20.TabIndex = 14;
            Label20.Text = "［Home］";
            //
            // Label19
            //
            Label19.AutoSize = true;
            Label19.Location = new Point(23, 69);
            Label19.Name = "Label19";
            Label19.Size = new Size(29, 12);
            Label19.TabIndex = 13;
            Label19.Text = "［↓］";
            //
            // Label18
            //
            Label18.AutoSize = true;
            Label18.Location = new Point(23, 52);
            Label18.Name = "Label18";
            Label18.Size = new Size(29, 12);
            Label18.TabIndex = 12;
            Label18.Text = "［↑］";
            //
            // Label17
            //
            Label17.AutoSize = true;
            Label17.Location = new Point(23, 35);
            Label17.Name = "Label17";
            Label17.Size = new Size(29, 12);
            Label17.TabIndex = 11;
            Label17.Text = "［→］";
            //
            // Label16
            //
            Label16.AutoSize = true;
            Label16.Location = new Point(23, 18);
            Label16.Name = "Label16";
            Label16.Size = new Size(29, 12);
            Label16.TabIndex = 10;
            Label16.Text = "［←］";
            //
            // GroupBox2
            //
            GroupBox2.Controls.Add(lblMsg);
            GroupBox2.Controls.Add(MultiSelectOn);
            GroupBox2.Controls.Add(GroupBox1);
            GroupBox2.Controls.Add(settingDate);
            GroupBox2.Controls.Add(MultiSelMsgLabel);
            GroupBox2.Controls.Add(Label1);
            GroupBox2.Controls.Add(MultiSelectOff);
            GroupBox2.Controls.Add(Label9);
            GroupBox2.Controls.Add(MaxDate);
            GroupBox2.Controls.Add(Label8);
            GroupBox2.Controls.Add(MinDate);
            GroupBox2.Controls.Add(Label7);
            GroupBox2.Controls.Add(cmbStartOfWeek);
            GroupBox2.Controls.Add(Label6);
            GroupBox2.Location = new Point(280, 61);
            GroupBox2.Name = "GroupBox2";
            GroupBox2.Size = new Size(501, 218);
            GroupBox2.TabIndex = 10;
            GroupBox2.TabStop = false;
            GroupBox2.Text = "設定";
            //
            // lblMsg
            //
            lblMsg.AutoSize = true;
            lblMsg.ForeColor = Color.Red;
            lblMsg.Location = new Point(259, 187);
            lblMsg.Name = "lblMsg";
            lblMsg.Size = new Size(0, 12);
            lblMsg.TabIndex = 13;
            //
            // MultiSelectOn
            //
            MultiSelectOn.AutoSize = true;
            MultiSelectOn.Location = new Point(373, 86);
            MultiSelectOn.Name = "MultiSelectOn";
            MultiSelectOn.Size = new Size(42, 16);
            MultiSelectOn.TabIndex = 4;
            MultiSelectOn.Text = "する";
            MultiSelectOn.UseVisualStyleBackColor = true;
            //
            // GroupBox1
            //
            GroupBox1.Controls.Add(lblEnd);
            GroupBox1.Controls.Add(Label5);
            GroupBox1.Controls.Add(lblStart);
            GroupBox1.Controls.Add(Label2);
            GroupBox1.Location = new Point(42, 125);
            GroupBox1.Name = "GroupBox1";
            GroupBox1.Size = new Size(439, 47);
            GroupBox1.TabIndex = 9;
            GroupBox1.TabStop = false;
            GroupBox1.Text = "イベント情報";
            //
            // lblEnd
            //
            lblEnd.AutoSize = true;
            lblEnd.Font = new Font("MS UI Gothic", 9F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            lblEnd.Location = new Point(321, 21);
            lblEnd.Name = "lblEnd";
            lblEnd.Size = new Size(0, 12);
            lblEnd.TabIndex = 9;
            //
            // Label5
            //
            Label5.AutoSize = true;
            Label5.Font = new Font("ＭＳ ゴシック", 9F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(128)));
            Label5.Location = new Point(256, 21);
            Label5.Name = "Label5";
            Label5.Size = new Size(41, 12);
            Label5.TabIndex = 8;
            Label5.Text = "終了日";
            //
            // lblStart
            //
            lblStart.AutoSize = true;
            lblStart.Font = new Font("MS UI Gothic", 9F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            lblStart.Location = new Point(126, 21);
            lblStart.Name = "lblStart";
            lblStart.Size = new Size(0, 12);
            lblStart.TabIndex = 7;
            //
            // Label2
            //
            Label2.AutoSize = true;
            Label2.Font = new Font("ＭＳ ゴシック", 9F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(128)));
            Label2.Location = new Point(30, 21);
            Label2.Name = "Label2";
            Label2.Size = new Size(77, 12);
            Label2.TabIndex = 6;
            Label2.Text = "選択(開始)日";
            //
            // settingDate
            //
            settingDate.Location = new Point(128, 181);
            settingDate.Name = "settingDate";
            settingDate.Size = new Size(125, 19);
            settingDate.TabIndex = 5;
            //
            // MultiSelMsgLabel
            //
            MultiSelMsgLabel.AutoSize = true;
            MultiSelMsgLabel.ForeColor = Color.Red;
            MultiSelMsgLabel.Location = new Point(46, 107);
            MultiSelMsgLabel.Name = "MultiSelMsgLabel";
            MultiSelMsgLabel.Size = new Size(373, 12);
            MultiSelMsgLabel.TabIndex = 11;
            MultiSelMsgLabel.Visible = false;
            MultiSelMsgLabel.Text = "開始日を選択（クリック）してから、Shiftキーを押しながら終了日をクリックします。";
            //
            // Label1
            //
            Label1.AutoSize = true;
            Label1.Location = new Point(18, 184);
            Label1.Name = "Label1";
            Label1.Size = new Size(90, 12);
            Label1.TabIndex = 5;
            Label1.Text = "日付を指定します";
            //
            // MultiSelectOff
            //
            MultiSelectOff.AutoSize = true;
            MultiSelectOff.Checked = true;
            MultiSelectOff.Location = new Point(300, 86);
            MultiSelectOff.Name = "MultiSelectOff";
            MultiSelectOff.Size = new Size(52, 16);
            MultiSelectOff.TabIndex = 3;
            MultiSelectOff.TabStop = true;
            MultiSelectOff.Text = "しない";
            MultiSelectOff.UseVisualStyleBackColor = true;
            //
            // Label9
            //
            Label9.AutoSize = true;
            Label9.Location = new Point(18, 88);
            Label9.Name = "Label9";
            Label9.Size = new Size(190, 12);
            Label9.TabIndex = 12;
            Label9.Text = "カレンダー内で複数選択（MultiSelect）";
            //
            // MaxDate
            //
            MaxDate.Location = new Point(300, 62);
            MaxDate.Name = "MaxDate";
            MaxDate.Size = new Size(125, 19);
            MaxDate.TabIndex = 2;
            MaxDate.Value = new DateTime(9998, 12, 31, 0, 0, 0, 0);
            //
            // Label8
            //
            Label8.AutoSize = true;
            Label8.Location = new Point(18, 65);
            Label8.Name = "Label8";
            Label8.Size = new Size(184, 12);
            Label8.TabIndex = 10;
            Label8.Text = "許容される日付の最大値（MaxDate）";
            //
            // MinDate
            //
            MinDate.Location = new Point(300, 39);
            MinDate.Name = "MinDate";
            MinDate.Size = new Size(125, 19);
            MinDate.TabIndex = 1;
            MinDate.Value = new DateTime(1753, 1, 1, 0, 0, 0, 0);
            //
            // Label7
            //
            Label7.AutoSize = true;
            Label7.Location = new Point(18, 42);
            Label7.Name = "Label7";
            Label7.Size = new Size(181, 12);
            Label7.TabIndex = 8;
            Label7.Text = "許容される日付の最小値（MinDate）";
            //
            // cmbStartOfWeek
            //
            cmbStartOfWeek.DropDownStyle = ComboBoxStyle.DropDownList;
            cmbStartOfWeek.FormattingEnabled = true;
            cmbStartOfWeek.Items.AddRange(new object[] {
            "日曜日",
            "月曜日"});
            cmbStartOfWeek.Location = new Point(300, 16);
            cmbStartOfWeek.Name = "cmbStartOfWeek";
            cmbStartOfWeek.Size = new Size(125, 20);
            cmbStartOfWeek.TabIndex = 0;
            //
            // Label6
            //
            Label6.AutoSize = true;
            Label6.Location = new Point(18, 19);
            Label6.Name = "Label6";
            Label6.Size = new Size(259, 12);
            Label6.TabIndex = 6;
            Label6.Text = "カレンダーの最初の列に表示する曜日（StartOfWeek）";
            //
            // Label12
            //
            Label12.Location = new Point(23, 18);
            Label12.Name = "Label12";
            Label12.Size = new Size(729, 29);
            Label12.TabIndex = 7;
            Label12.Text = "カレンダー上の日付をクリックしたときには、ClickDate イベントが発生します。このとき、各イベントのClickDateEventArgs引数のDate プロパティには、該当する日付が渡されます。";
            //
            // TextBox1
            //
            TextBox1.BackColor = Color.Yellow;
            TextBox1.Font = new Font("ＭＳ Ｐゴシック", 12F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            TextBox1.ForeColor = Color.Red;
            TextBox1.Location = new Point(13, 10);
            TextBox1.Multiline = true;
            TextBox1.Name = "TextBox1";
            TextBox1.ReadOnly = true;
            TextBox1.Size = new Size(798, 45);
            TextBox1.TabIndex = 14;
            TextBox1.TabStop = false;
            TextBox1.Text = "カレンダーコントロールを配置する場合、パネルなどのコンテナの中に配置するようにしてください。矢印キーで移動する場合に、他のコントロールにイベントを奪われてしまい日付の移動ができななくなってしまいます。";
            //
            // Label15
            //
            Label15.AutoSize = true;
            Label15.Location = new Point(23, 102);
            Label15.Name = "Label15";
            Label15.Size = new Size(400, 24);
            Label15.TabIndex = 11;
            Label15.Text = "フォーカスを持っている日付は、SelectedDate プロパティで取得が可能です。\r\n設定する場合は、SelectedDate プロパティ、またはSetDate メソッドで行ってください。";
            //
            // GroupBox4
            //
            GroupBox4.Anchor = AnchorStyles.Bottom | AnchorStyles.Left;
            GroupBox4.Controls.Add(Label15);
            GroupBox4.Controls.Add(Label14);
            GroupBox4.Controls.Add(Label13);
            GroupBox4.Controls.Add(Label11);
            GroupBox4.Controls.Add(Label12);
            GroupBox4.Location = new Point(6, 89);
            GroupBox4.Name = "GroupBox4";
            GroupBox4.Size = new Size(768, 133);
            GroupBox4.TabIndex = 12;
            GroupBox4.TabStop = false;
            GroupBox4.Text = "日付の取得と設定\r\n";
            //
            // Label14
            //
            Label14.AutoSize = true;
            Label14.Location = new Point(43, 85);
            Label14.Name = "Label14";
            Label14.Size = new Size(69, 12);
            Label14.TabIndex = 10;
            Label14.Text = "2．ClickDate";
            //
            // Label13
            //
            Label13.AutoSize = true;
            Label13.Location = new Point(43, 70);
            Label13.Name = "Label13";
            Label13.Size = new Size(131, 12);
            Label13.TabIndex = 9;
            Label13.Text = "1．SelectedDateChanged";
            //
            // Label11
            //
            Label11.AutoSize = true;
            Label11.Location = new Point(23, 49);
            Label11.Name = "Label11";
            Label11.Size = new Size(435, 12);
            Label11.TabIndex = 8;
            Label11.Text = "カレンダー上の日付をクリックして日付を選択したときには、次の順序でイベントが発生します。";
            //
            // GroupBox3
            //
            GroupBox3.Anchor = AnchorStyles.Bottom | AnchorStyles.Left;
            GroupBox3.Controls.Add(Label10);
            GroupBox3.Controls.Add(Label3);
            GroupBox3.Location = new Point(6, 8);
            GroupBox3.Name = "GroupBox3";
            GroupBox3.Size = new Size(768, 75);
            GroupBox3.TabIndex = 11;
            GroupBox3.TabStop = false;
            GroupBox3.Text = "基点と期間の設定\r\n";
            //
            // Label10
            //
            Label10.Location = new Point(23, 39);
            Label10.Name = "Label10";
            Label10.Size = new Size(729, 27);
            Label10.TabIndex = 8;
            Label10.Text = "カレンダーに表示する日付の最小値と最大値は、MinDate プロパティとMaxDate プロパティで設定します。この最小値と最大値を超える日付には、フォーカスを移動することはできません。";
            //
            // Label3
            //
            Label3.Location = new Point(23, 18);
            Label3.Name = "Label3";
            Label3.Size = new Size(729, 21);
            Label3.TabIndex = 7;
            Label3.Text = "カレンダーの最初の列に表示する曜日は、StartOfWeek プロパティで設定します。日曜日または月曜日が最初の列に表示されます。\r\n";
            //
            // Panel1
            //
            Panel1.Controls.Add(MonthCalendarM);
            Panel1.Location = new Point(12, 61);
            Panel1.Name = "Panel1";
            Panel1.Size = new Size(235, 216);
            Panel1.TabIndex = 9;
            //
            // MonthCalendarM
            //
            MonthCalendarM.Location = new Point(9, 8);
            MonthCalendarM.Margin = new Padding(0);
            MonthCalendarM.Name = "MonthCalendarM";
            MonthCalendarM.SelectedDate = new DateTime(2016, 12, 21, 0, 0, 0, 0);
            MonthCalendarM.Size = new Size(219, 201);
            MonthCalendarM.TabIndex = 0;
            //
            // tabControl1
            //
            tabControl1.Controls.Add(tabPage1);
            tabControl1.Controls.Add(tabPage2);
            tabControl1.Controls.Add(tabPage3);
            tabControl1.Controls.Add(tabPage4);
            tabControl1.Controls.Add(tabPage5);
            tabControl1.Location = new Point(12, 285);
            tabControl1.Name = "tabControl1";
            tabControl1.SelectedIndex = 0;
            tabControl1.Size = new Size(791, 432);
            tabControl1.TabIndex = 16;
            //
            // tabPage1
            //
            tabPage1.BackColor = SystemColors.Control;
            tabPage1.Controls.Add(GroupBox3);
            tabPage1.Controls.Add(GroupBox4);
            tabPage1.Controls.Add(GroupBox5);
            tabPage1.Location = new Point(4, 22);
            tabPage1.Name = "tabPage1";
            tabPage1.Padding = new Padding(3);
            tabPage1.Size = new Size(783, 406);
            tabPage1.TabIndex = 0;
            tabPage1.Text = "説明";
            //
            // tabPage2
            //
            tabPage2.BackColor = SystemColors.Control;
            tabPage2.Controls.Add(lblRemoveDate);
            tabPage2.Controls.Add(btnCdDel);
            tabPage2.Controls.Add(btnCustomDataDel);
            tabPage2.Controls.Add(groupBox6);
            tabPage2.Controls.Add(lblCustomDateMessage);
            tabPage2.Controls.Add(btnCustomDateView);
            tabPage2.Controls.Add(dataGridView1);
            tabPage2.Controls.Add(btnCustomFileReadAsync);
            tabPage2.Controls.Add(btnCustomDateAppend);
            tabPage2.Controls.Add(btnCustomFileRead);
            tabPage2.Controls.Add(btnCustomDateSave);
            tabPage2.Location = new Point(4, 22);
            tabPage2.Name = "tabPage2";
            tabPage2.Padding = new Padding(3);
            tabPage2.Size = new Size(783, 406);
            tabPage2.TabIndex = 1;
            tabPage2.Text = "Ver2.1.0 新機能（カスタム日付設定機能）";
            //
            // lblRemoveDate
            //
            lblRemoveDate.BorderStyle = BorderStyle.Fixed3D;
            lblRemoveDate.Font = new Font("Meiryo UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(128)));
            lblRemoveDate.Location = new Point(363, 145);
            lblRemoveDate.Name = "lblRemoveDate";
            lblRemoveDate.Size = new Size(115, 26);
            lblRemoveDate.TabIndex = 25;
            lblRemoveDate.TextAlign = ContentAlignment.MiddleCenter;
            //
            // btnCdDel
            //
            btnCdDel.Location = new Point(272, 145);
            btnCdDel.Name = "btnCdDel";
            btnCdDel.Size = new Size(84, 26);
            btnCdDel.TabIndex = 24;
            btnCdDel.Text = "削 除";
            btnCdDel.UseVisualStyleBackColor = true;
            btnCdDel.Click += btnCdDel_Click;
            //
            // btnCustomDataDel
            //
            btnCustomDataDel.Location = new Point(23, 86);
            btnCustomDataDel.Name = "btnCustomDataDel";
            btnCustomDataDel.Size = new Size(220, 39);
            btnCustomDataDel.TabIndex = 23;
            btnCustomDataDel.Text = "カスタム日付データの削除";
            btnCustomDataDel.UseVisualStyleBackColor = true;
            btnCustomDataDel.Click += btnCustomDataDel_Click;
            //
            // groupBox6
            //
            groupBox6.Controls.Add(btnCdAdd);
            groupBox6.Controls.Add(cdForeColorBtn);
            groupBox6.Controls.Add(cdBackColorBtn);
            groupBox6.Controls.Add(cdToolTip);
            groupBox6.Controls.Add(cdForeColor);
            groupBox6.Controls.Add(cdBackColor);
            groupBox6.Controls.Add(cdTargetDate);
            groupBox6.Controls.Add(label46);
            groupBox6.Controls.Add(label45);
            groupBox6.Controls.Add(label44);
            groupBox6.Controls.Add(label4);
            groupBox6.Location = new Point(272, 6);
            groupBox6.Name = "groupBox6";
            groupBox6.Size = new Size(481, 131);
            groupBox6.TabIndex = 22;
            groupBox6.TabStop = false;
            groupBox6.Text = "データ登録";
            //
            // btnCdAdd
            //
            btnCdAdd.Location = new Point(377, 54);
            btnCdAdd.Name = "btnCdAdd";
            btnCdAdd.Size = new Size(84, 62);
            btnCdAdd.TabIndex = 10;
            btnCdAdd.Text = "登 録";
            btnCdAdd.UseVisualStyleBackColor = true;
            btnCdAdd.Click += btnCdAdd_Click;
            //
            // cdForeColorBtn
            //
            cdForeColorBtn.Location = new Point(147, 77);
            cdForeColorBtn.Name = "cdForeColorBtn";
            cdForeColorBtn.Size = new Size(38, 23);
            cdForeColorBtn.TabIndex = 9;
            cdForeColorBtn.Text = "...";
            cdForeColorBtn.UseVisualStyleBackColor = true;
            cdForeColorBtn.Click += cdForeColorBtn_Click;
            //
            // cdBackColorBtn
            //
            cdBackColorBtn.Location = new Point(147, 49);
            cdBackColorBtn.Name = "cdBackColorBtn";
            cdBackColorBtn.Size = new Size(38, 23);
            cdBackColorBtn.TabIndex = 8;
            cdBackColorBtn.Text = "...";
            cdBackColorBtn.UseVisualStyleBackColor = true;
            cdBackColorBtn.Click += cdBackColorBtn_Click;
            //
            // cdToolTip
            //
            cdToolTip.Location = new Point(108, 101);
            cdToolTip.Name = "cdToolTip";
            cdToolTip.Size = new Size(224, 19);
            cdToolTip.TabIndex = 7;
            //
            // cdForeColor
            //
            cdForeColor.BackColor = Color.White;
            cdForeColor.BorderStyle = BorderStyle.Fixed3D;
            cdForeColor.Location = new Point(108, 75);
            cdForeColor.Name = "cdForeColor";
            cdForeColor.Size = new Size(33, 22);
            cdForeColor.TabIndex = 6;
            //
            // cdBackColor
            //
            cdBackColor.BackColor = Color.Green;
            cdBackColor.BorderStyle = BorderStyle.Fixed3D;
            cdBackColor.Location = new Point(108, 49);
            cdBackColor.Name = "cdBackColor";
            cdBackColor.Size = new Size(33, 22);
            cdBackColor.TabIndex = 5;
            //
            // cdTargetDate
            //
            cdTargetDate.Checked = false;
            cdTargetDate.Location = new Point(108, 26);
            cdTargetDate.Name = "cdTargetDate";
            cdTargetDate.Size = new Size(125, 19);
            cdTargetDate.TabIndex = 4;
            //
            // label46
            //
            label46.AutoSize = true;
            label46.Location = new Point(26, 104);
            label46.Name = "label46";
            label46.Size = new Size(61, 12);
            label46.TabIndex = 3;
            label46.Text = "ツールチップ:";
            //
            // label45
            //
            label45.AutoSize = true;
            label45.Location = new Point(26, 82);
            label45.Name = "label45";
            label45.Size = new Size(43, 12);
            label45.TabIndex = 2;
            label45.Text = "文字色:";
            //
            // label44
            //
            label44.AutoSize = true;
            label44.Location = new Point(26, 54);
            label44.Name = "label44";
            label44.Size = new Size(43, 12);
            label44.TabIndex = 1;
            label44.Text = "背景色:";
            //
            // label4
            //
            label4.AutoSize = true;
            label4.Location = new Point(26, 31);
            label4.Name = "label4";
            label4.Size = new Size(31, 12);
            label4.TabIndex = 0;
            label4.Text = "日付:";
            //
            // lblCustomDateMessage
            //
            lblCustomDateMessage.BackColor = Color.White;
            lblCustomDateMessage.BorderStyle = BorderStyle.Fixed3D;
            lblCustomDateMessage.Dock = DockStyle.Bottom;
            lblCustomDateMessage.Location = new Point(3, 380);
            lblCustomDateMessage.Name = "lblCustomDateMessage";
            lblCustomDateMessage.Size = new Size(777, 23);
            lblCustomDateMessage.TabIndex = 21;
            lblCustomDateMessage.TextAlign = ContentAlignment.MiddleLeft;
            //
            // btnCustomDateView
            //
            btnCustomDateView.Location = new Point(23, 334);
            btnCustomDateView.Name = "btnCustomDateView";
            btnCustomDateView.Size = new Size(220, 39);
            btnCustomDateView.TabIndex = 20;
            btnCustomDateView.Text = "設定済のカスタム日付データを表示";
            btnCustomDateView.UseVisualStyleBackColor = true;
            btnCustomDateView.Click += btnCustomDateView_Click;
            //
            // dataGridView1
            //
            dataGridView1.AllowUserToAddRows = false;
            dataGridView1.AllowUserToDeleteRows = false;
            dataGridView1.BorderStyle = BorderStyle.Fixed3D;
            dataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            dataGridView1.Location = new Point(272, 177);
            dataGridView1.Name = "dataGridView1";
            dataGridView1.RowTemplate.Height = 21;
            dataGridView1.Size = new Size(481, 196);
            dataGridView1.TabIndex = 19;
            dataGridView1.DataSourceChanged += dataGridView1_DataSourceChanged;
            //
            // tabPage3
            //
            tabPage3.BackColor = SystemColors.Control;
            tabPage3.Controls.Add(GroupBox8);
            tabPage3.Controls.Add(GroupBox7);
            tabPage3.Controls.Add(Label49);
            tabPage3.Controls.Add(cmbActiveBorderStyle);
            tabPage3.Controls.Add(Label48);
            tabPage3.Location = new Point(4, 22);
            tabPage3.Name = "tabPage3";
            tabPage3.Size = new Size(783, 406);
            tabPage3.TabIndex = 2;
            tabPage3.Text = "Ver.2104新機能";
            //
            // GroupBox8
            //
            GroupBox8.Controls.Add(Button3);
            GroupBox8.Controls.Add(lblActiveDayStyle_GradationEndColor);
            GroupBox8.Controls.Add(Label55);
            GroupBox8.Controls.Add(Button2);
            GroupBox8.Controls.Add(lblActiveDayStyle_GradationStartColor);
            GroupBox8.Controls.Add(Label53);
            GroupBox8.Location = new Point(281, 87);
            GroupBox8.Name = "GroupBox8";
            GroupBox8.Size = new Size(257, 111);
            GroupBox8.TabIndex = 22;
            GroupBox8.TabStop = false;
            GroupBox8.Text = "グラデーションで描画";
            //
            // Button3
            //
            Button3.Location = new Point(194, 69);
            Button3.Name = "Button3";
            Button3.Size = new Size(38, 23);
            Button3.TabIndex = 24;
            Button3.Text = "...";
            Button3.UseVisualStyleBackColor = true;
            Button3.Click += Button3_Click;
            //
            // lblActiveDayStyle_GradationEndColor
            //
            lblActiveDayStyle_GradationEndColor.BackColor = Color.White;
            lblActiveDayStyle_GradationEndColor.BorderStyle = BorderStyle.Fixed3D;
            lblActiveDayStyle_GradationEndColor.Location = new Point(152, 69);
            lblActiveDayStyle_GradationEndColor.Name = "lblActiveDayStyle_GradationEndColor";
            lblActiveDayStyle_GradationEndColor.Size = new Size(33, 22);
            lblActiveDayStyle_GradationEndColor.TabIndex = 23;
            //
            // Label55
            //
            Label55.AutoSize = true;
            Label55.Location = new Point(20, 74);
            Label55.Name = "Label55";
            Label55.Size = new Size(113, 12);
            Label55.TabIndex = 22;
            Label55.Text = "グラデーションの終了色";
            //
            // Button2
            //
            Button2.Location = new Point(194, 32);
            Button2.Name = "Button2";
            Button2.Size = new Size(38, 23);
            Button2.TabIndex = 21;
            Button2.Text = "...";
            Button2.UseVisualStyleBackColor = true;
            Button2.Click += Button2_Click;
            //
            // lblActiveDayStyle_GradationStartColor
            //
            lblActiveDayStyle_GradationStartColor.BackColor = Color.SkyBlue;
            lblActiveDayStyle_GradationStartColor.BorderStyle = BorderStyle.Fixed3D;
            lblActiveDayStyle_GradationStartColor.Location = new Point(152, 32);
            lblActiveDayStyle_GradationStartColor.Name = "lblActiveDayStyle_GradationStartColor";
            lblActiveDayStyle_GradationStartColor.Size = new Size(33, 22);
            lblActiveDayStyle_GradationStartColor.TabIndex = 20;
            //
            // Label53
            //
            Label53.AutoSize = true;
            Label53.Location = new Point(20, 33);
            Label53.Name = "Label53";
            Label53.Size = new Size(113, 12);
            Label53.TabIndex = 19;
            Label53.Text = "グラデーションの開始色";
            //
            // GroupBox7
            //
            GroupBox7.Controls.Add(Button1);
            GroupBox7.Controls.Add(lblActiveDayStyle_BorderColor);
            GroupBox7.Controls.Add(Label50);
            GroupBox7.Location = new Point(47, 87);
            GroupBox7.Name = "GroupBox7";
            GroupBox7.Size = new Size(212, 111);
            GroupBox7.TabIndex = 21;
            GroupBox7.TabStop = false;
            GroupBox7.Text = "外周を四角形で描画";
            //
            // Button1
            //
            Button1.Location = new Point(145, 32);
            Button1.Name = "Button1";
            Button1.Size = new Size(38, 23);
            Button1.TabIndex = 18;
            Button1.Text = "...";
            Button1.UseVisualStyleBackColor = true;
            Button1.Click += Button1_Click;
            //
            // lblActiveDayStyle_BorderColor
            //
            lblActiveDayStyle_BorderColor.BackColor = Color.Blue;
            lblActiveDayStyle_BorderColor.BorderStyle = BorderStyle.Fixed3D;
            lblActiveDayStyle_BorderColor.Location = new Point(103, 32);
            lblActiveDayStyle_BorderColor.Name = "lblActiveDayStyle_BorderColor";
            lblActiveDayStyle_BorderColor.Size = new Size(33, 22);
            lblActiveDayStyle_BorderColor.TabIndex = 17;
            //
            // Label50
            //
            Label50.AutoSize = true;
            Label50.Location = new Point(12, 37);
            Label50.Name = "Label50";
            Label50.Size = new Size(63, 12);
            Label50.TabIndex = 16;
            Label50.Text = "境界線の色";
            //
            // Label49
            //
            Label49.AutoSize = true;
            Label49.Location = new Point(45, 44);
            Label49.Name = "Label49";
            Label49.Size = new Size(77, 12);
            Label49.TabIndex = 20;
            Label49.Text = "境界線スタイル";
            //
            // cmbActiveBorderStyle
            //
            cmbActiveBorderStyle.DropDownStyle = ComboBoxStyle.DropDownList;
            cmbActiveBorderStyle.FormattingEnabled = true;
            cmbActiveBorderStyle.Items.AddRange(new object[] {
            "外周を四角形で描画します",
            "グラデーションで描画します"});
            cmbActiveBorderStyle.Location = new Point(128, 41);
            cmbActiveBorderStyle.Name = "cmbActiveBorderStyle";
            cmbActiveBorderStyle.Size = new Size(185, 20);
            cmbActiveBorderStyle.TabIndex = 19;
            cmbActiveBorderStyle.SelectedIndexChanged += cmbActiveBorderStyle_SelectedIndexChanged;
            //
            // Label48
            //
            Label48.AutoSize = true;
            Label48.Font = new Font("MS UI Gothic", 9F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            Label48.Location = new Point(21, 15);
            Label48.Name = "Label48";
            Label48.Size = new Size(520, 12);
            Label48.TabIndex = 18;
            Label48.Text = "アクティブ日付の境界線スタイル（ActiveDayStyle プロパティ）※デザイナーからの設定も可能です。";
            //
            // tabPage4
            //
            tabPage4.BackColor = SystemColors.Control;
            tabPage4.Controls.Add(groupBox9);
            tabPage4.Controls.Add(label47);
            tabPage4.Location = new Point(4, 22);
            tabPage4.Name = "tabPage4";
            tabPage4.Size = new Size(783, 406);
            tabPage4.TabIndex = 3;
            tabPage4.Text = "Ver2105新機能";
            //
            // groupBox9
            //
            groupBox9.Controls.Add(rdoThisDateMoveOn);
            groupBox9.Controls.Add(rdoThisDateMoveOff);
            groupBox9.Location = new Point(23, 42);
            groupBox9.Name = "groupBox9";
            groupBox9.Size = new Size(551, 63);
            groupBox9.TabIndex = 20;
            groupBox9.TabStop = false;
            groupBox9.Text = "表示年月押下時に現在日付に移動するかどうかの設定";
            //
            // rdoThisDateMoveOn
            //
            rdoThisDateMoveOn.AutoSize = true;
            rdoThisDateMoveOn.Checked = true;
            rdoThisDateMoveOn.Location = new Point(31, 28);
            rdoThisDateMoveOn.Name = "rdoThisDateMoveOn";
            rdoThisDateMoveOn.Size = new Size(42, 16);
            rdoThisDateMoveOn.TabIndex = 6;
            rdoThisDateMoveOn.TabStop = true;
            rdoThisDateMoveOn.Text = "する";
            rdoThisDateMoveOn.UseVisualStyleBackColor = true;
            //
            // rdoThisDateMoveOff
            //
            rdoThisDateMoveOff.AutoSize = true;
            rdoThisDateMoveOff.Location = new Point(90, 28);
            rdoThisDateMoveOff.Name = "rdoThisDateMoveOff";
            rdoThisDateMoveOff.Size = new Size(52, 16);
            rdoThisDateMoveOff.TabIndex = 5;
            rdoThisDateMoveOff.Text = "しない";
            rdoThisDateMoveOff.UseVisualStyleBackColor = true;
            //
            // label47
            //
            label47.AutoSize = true;
            label47.Font = new Font("MS UI Gothic", 9F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            label47.Location = new Point(21, 15);
            label47.Name = "label47";
            label47.Size = new Size(553, 12);
            label47.TabIndex = 19;
            label47.Text = "表示年月（ThisDateMove プロパティ）押下時の動作を設定します。※デザイナーからの設定も可能です。";
            //
            // tabPage5
            //
            tabPage5.BackColor = SystemColors.Control;
            tabPage5.Controls.Add(groupBox10);
            tabPage5.Controls.Add(label52);
            tabPage5.Location = new Point(4, 22);
            tabPage5.Name = "tabPage5";
            tabPage5.Size = new Size(783, 406);
            tabPage5.TabIndex = 4;
            tabPage5.Text = "Ver2106仕様変更";
            //
            // groupBox10
            //
            groupBox10.Controls.Add(rdoMonthMoveActiveDateOn);
            groupBox10.Controls.Add(rdoMonthMoveActiveDateOff);
            groupBox10.Location = new Point(23, 42);
            groupBox10.Name = "groupBox10";
            groupBox10.Size = new Size(551, 63);
            groupBox10.TabIndex = 22;
            groupBox10.TabStop = false;
            groupBox10.Text = "[前月]および[次月]ボタンを押した場合に、日付を選択するかどうかの設定";
            //
            // rdoMonthMoveActiveDateOn
            //
            rdoMonthMoveActiveDateOn.AutoSize = true;
            rdoMonthMoveActiveDateOn.Checked = true;
            rdoMonthMoveActiveDateOn.Location = new Point(31, 28);
            rdoMonthMoveActiveDateOn.Name = "rdoMonthMoveActiveDateOn";
            rdoMonthMoveActiveDateOn.Size = new Size(42, 16);
            rdoMonthMoveActiveDateOn.TabIndex = 6;
            rdoMonthMoveActiveDateOn.TabStop = true;
            rdoMonthMoveActiveDateOn.Text = "する";
            rdoMonthMoveActiveDateOn.UseVisualStyleBackColor = true;
            rdoMonthMoveActiveDateOn.CheckedChanged += rdoMonthMoveActiveDate_CheckedChanged;
            //
            // rdoMonthMoveActiveDateOff
            //
            rdoMonthMoveActiveDateOff.AutoSize = true;
            rdoMonthMoveActiveDateOff.Location = new Point(90, 28);
            rdoMonthMoveActiveDateOff.Name = "rdoMonthMoveActiveDateOff";
            rdoMonthMoveActiveDateOff.Size = new Size(52, 16);
            rdoMonthMoveActiveDateOff.TabIndex = 5;
            rdoMonthMoveActiveDateOff.Text = "しない";
            rdoMonthMoveActiveDateOff.UseVisualStyleBackColor = true;
            rdoMonthMoveActiveDateOff.CheckedChanged += rdoMonthMoveActiveDate_CheckedChanged;
            //
            // label52
            //
            label52.AutoSize = true;
            label52.Font = new Font("MS UI Gothic", 9F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            label52.Location = new Point(21, 15);
            label52.Name = "label52";
            label52.Size = new Size(384, 12);
            label52.TabIndex = 21;
            label52.Text = "MonthMoveActiveDate プロパティ※デザイナーからの設定も可能です。";
            //
            // Form1
            //
            AutoScaleDimensions = new SizeF(6F, 12F);
            AutoScaleMode = AutoScaleMode.Font;
            ClientSize = new Size(810, 727);
            Controls.Add(tabControl1);
            Controls.Add(GroupBox2);
            Controls.Add(TextBox1);
            Controls.Add(Panel1);
            Name = "Form1";
            StartPosition = FormStartPosition.Manual;
            Text = "サンプル For\u3000C#";
            Load += Form_Load;
            GroupBox5.ResumeLayout(false);
            GroupBox5.PerformLayout();
            GroupBox2.ResumeLayout(false);
            GroupBox2.PerformLayout();
            GroupBox1.ResumeLayout(false);
            GroupBox1.PerformLayout();
            GroupBox4.ResumeLayout(false);
            GroupBox4.PerformLayout();
            GroupBox3.ResumeLayout(false);
            Panel1.ResumeLayout(false);
            tabControl1.ResumeLayout(false);
            tabPage1.ResumeLayout(false);
            tabPage2.ResumeLayout(false);
            groupBox6.ResumeLayout(false);
            groupBox6.PerformLayout();
            ((ISupportInitialize)dataGridView1).EndInit();
            tabPage3.ResumeLayout(false);
            tabPage3.PerformLayout();
            GroupBox8.ResumeLayout(false);
            GroupBox8.PerformLayout();
            GroupBox7.ResumeLayout(false);
            GroupBox7.PerformLayout();
            tabPage4.ResumeLayout(false);
            tabPage4.PerformLayout();
            groupBox9.ResumeLayout(false);
            groupBox9.PerformLayout();
            tabPage5.ResumeLayout(false);
            tabPage5.PerformLayout();
            groupBox10.ResumeLayout(false);
            groupBox10.PerformLayout();
            ResumeLayout(false);
            PerformLayout();
        }

        #endregion フォーム デザイナー

    }
}

/*
 * UI tests that build the sample's Form1 afresh for each test and drive its MonthCalendarM and
 * other controls as a user would, then check labels, the grid, the calendar's state and the pixels
 * it paints. Mouse and key input reach the calendar by invoking its protected On… handlers through
 * reflection, so a click never passes through mouse-down and never gives the calendar focus. Day
 * positions follow the calendar's Sunday-first layout and hold only while the day's month is the
 * one shown. Modal boxes and colour dialogs are answered from a timer that polls for the open
 * modal form, and asynchronous reads are awaited by pumping messages.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using CyroTix.Win.Control;
using Xunit;

namespace MonthCalendarMSample.Tests
{
    /// <summary>Drives the real Form1 as Program starts it, through its controls.</summary>
    public class Form1Tests : IDisposable
    {
        /// <summary>
        /// Fixed when the class loads; ThisMonth builds every in-month day from it, so the tests
        /// use whatever month the clock shows.
        /// </summary>
        private static readonly DateTime Today = DateTime.Today;
        /// <summary>
        /// The same file the calendar saves to and reads from; tests delete or overwrite it to set
        /// up each case.
        /// </summary>
        private static readonly string SavedFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CustomDate.xml");
        // The colour the first-row, second swatch of the colour dialog's base colours gives.
        private static readonly Color Picked = Color.FromArgb(255, 255, 128);
        /// <summary>
        /// A new form for every test, since xUnit makes a new instance of the class per test and
        /// calls Dispose after it.
        /// </summary>
        private readonly Form1 form = new Form1();
        private readonly MonthCalendarM calendar;

        /// <summary>
        /// Showing the form and pumping once creates and lays out the controls before any size,
        /// position or pixel is read.
        /// </summary>
        public Form1Tests()
        {
            form.Show();
            Application.DoEvents();
            calendar = Find<MonthCalendarM>("MonthCalendarM");
        }

        public void Dispose()
        {
            form.Dispose();
        }

        /// <summary>
        /// Searches the whole control tree by Name; an absent name makes the [0] index throw and a
        /// wrong type makes the cast throw, failing the test at once.
        /// </summary>
        private T Find<T>(string name) where T : Control
        {
            return (T)form.Controls.Find(name, true)[0];
        }

        private string TextOf(string name)
        {
            return Find<Control>(name).Text;
        }

        private static string Day(DateTime date)
        {
            return date.ToString("yyyy/MM/dd");
        }

        /// <summary>
        /// Callers pass no day above 24, which every month has, so the tests run in any month.
        /// </summary>
        private static DateTime ThisMonth(int day)
        {
            return new DateTime(Today.Year, Today.Month, day);
        }

        /// <summary>
        /// Looks up a protected handler of Control by name and invokes it; the call dispatches
        /// virtually, so the calendar's own override runs.
        /// </summary>
        private static void Raise(Control control, string method, EventArgs e)
        {
            typeof(Control).GetMethod(method, BindingFlags.NonPublic | BindingFlags.Instance).Invoke(control, new object[] { e });
        }

        /// <summary>
        /// Pass OnMouseDoubleClick as method to send the second click of a double-click instead of
        /// a single click.
        /// </summary>
        private void Click(Point point, string method = "OnMouseClick")
        {
            Raise(calendar, method, new MouseEventArgs(MouseButtons.Left, 1, point.X, point.Y, 0));
        }

        /// <summary>
        /// Where a day of the shown month stands while the week starts on Sunday: below the 24 px
        /// header and the 18 px weekday row, six rows of seven share the rest.
        /// </summary>
        private Rectangle DayCell(DateTime day)
        {
            // Cells count from the Sunday on or before the 1st: if the 1st is a Tuesday (2), the
            // 10th has index 2 + 10 - 1 = 11, which is column 4, row 1.
            int index = (int)new DateTime(day.Year, day.Month, 1).DayOfWeek + day.Day - 1;
            // The same integer division as the calendar's own cell size, 42 being header plus
            // weekday row, so both agree on every cell edge.
            Size cell = new Size(calendar.ClientSize.Width / 7, (calendar.ClientSize.Height - 42) / 6);
            return new Rectangle(index % 7 * cell.Width, 42 + index / 7 * cell.Height, cell.Width, cell.Height);
        }

        private Point DayPoint(DateTime day)
        {
            Rectangle cell = DayCell(day);
            // The cell's centre, far from its edges, so a rounding pixel can't tip the click into
            // a neighbour.
            return new Point(cell.X + cell.Width / 2, cell.Y + cell.Height / 2);
        }

        /// <summary>The colour of a day's cell near its corner, clear of the number.</summary>
        private Color CellColor(DateTime day)
        {
            // Three pixels in, past the active day's 2-pixel outline, so the fill is read rather
            // than the outline.
            return Pixel(DayCell(day).Location + new Size(3, 3));
        }

        private void Press(Keys keys)
        {
            // Calls OnKeyDown directly, so the key arrives with or without focus; a Keys.Control
            // flag in keys makes KeyEventArgs.Control true.
            Raise(calendar, "OnKeyDown", new KeyEventArgs(keys));
        }

        private void ClickButton(string name)
        {
            Find<Button>(name).PerformClick();
        }

        /// <summary>
        /// Renders the calendar through its paint code into a bitmap, so colours come from what is
        /// drawn, not from properties.
        /// </summary>
        private Color Pixel(Point point)
        {
            Application.DoEvents();
            using (Bitmap bitmap = new Bitmap(calendar.Width, calendar.Height))
            {
                calendar.DrawToBitmap(bitmap, new Rectangle(Point.Empty, calendar.Size));
                return bitmap.GetPixel(point.X, point.Y);
            }
        }

        private static void AssertColor(Color expected, Color actual)
        {
            // Compares ARGB numbers because Color equality also weighs names, so Color.White would
            // not equal the same white built from numbers.
            Assert.Equal(expected.ToArgb(), actual.ToArgb());
        }

        /// <summary>Runs open, answering the modal window it shows with answer.</summary>
        private static void WithDialog(Action open, Action<Form> answer)
        {
            // A timer, because a box shown from a BeginInvoke callback runs its loop without Idle.
            using (Timer timer = new Timer { Interval = 10 })
            {
                timer.Tick += delegate
                {
                    // Ticks before the dialog appears find no modal form and simply wait for the
                    // next tick.
                    Form dialog = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Modal);
                    if (dialog == null) return;
                    // Stopped before answering so a later tick can't answer the same dialog twice.
                    timer.Stop();
                    answer(dialog);
                };
                // Started before open because open does not return until the dialog has closed;
                // the ticks run inside the dialog's own message loop.
                timer.Start();
                open();
            }
        }

        /// <summary>
        /// Static so the asynchronous read test's WaitFor condition can watch it while the box is
        /// pending.
        /// </summary>
        private static string boxText;

        private static string MessageBoxText(Action open)
        {
            // Reset first so text left by an earlier box never counts; null comes back when no box
            // was answered.
            boxText = null;
            WithDialog(open, box =>
            {
                // The text is taken from a private field of the box's form by reflection; closing
                // the box lets the blocked open call return.
                boxText = (string)box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(box);
                box.Close();
            });
            return boxText;
        }

        /// <summary>Lets the form take its messages until condition holds, for at most two seconds.</summary>
        private static void WaitFor(Func<bool> condition)
        {
            // Up to 200 rounds of 10 ms; on timeout it returns quietly and the caller's assertions
            // report the failure.
            for (int i = 0; i < 200 && !condition(); i++)
            {
                System.Threading.Thread.Sleep(10);
                Application.DoEvents();
            }
        }

        /// <summary>Opens a colour dialog with a button; picks the second base colour and presses OK, or presses Cancel.</summary>
        private void PickColor(string button, bool ok)
        {
            WithDialog(() => ClickButton(button), dialog =>
            {
                // Searches one level below the dialog's own controls for the control standing at
                // that location, then clicks it.
                Control swatch = dialog.Controls.Cast<Control>().SelectMany(c => c.Controls.Cast<Control>()).First(c => c.Location == new Point(25, 15));
                Raise(swatch, "OnClick", EventArgs.Empty);
                // The button is found by its text, so a Cancel leaves the target colour as it was.
                dialog.Controls.OfType<Button>().First(b => b.Text == (ok ? "OK" : "Cancel")).PerformClick();
            });
        }

        private void ShowTab(string name)
        {
            // Pumping once after selecting the tab lets its page's controls be shown before they
            // are clicked or read.
            Find<TabControl>("tabControl1").SelectedTab = Find<TabPage>(name);
            Application.DoEvents();
        }

        private int GridRows()
        {
            return Find<DataGridView>("dataGridView1").Rows.Count;
        }

        [Fact]
        public void StartShowsTodaySelected()
        {
            Assert.Equal(Today, calendar.SelectedDate);
            Assert.Equal(Day(Today), TextOf("lblStart"));
        }

        [Fact]
        public void ClickDaySelectsItAndClearsTheOtherLabels()
        {
            // Any day but today, so the click changes the selection and SelectedDateChanged fires;
            // the same day would raise only ClickDate.
            DateTime day = ThisMonth(Today.Day == 10 ? 11 : 10);
            var events = new System.Collections.Generic.List<string>();
            calendar.SelectedDateChanged += delegate { events.Add("SelectedDateChanged"); };
            calendar.ClickDate += (s, e) => events.Add("ClickDate " + Day(e.Date));
            // Filled beforehand so the asserts below prove the click cleared them.
            Find<Label>("lblEnd").Text = "end";
            Find<Label>("lblMsg").Text = "msg";

            Click(DayPoint(day));

            // The change event comes first because the selection is moved before ClickDate is
            // raised.
            Assert.Equal(new[] { "SelectedDateChanged", "ClickDate " + Day(day) }, events);
            Assert.Equal(Day(day), TextOf("lblStart"));
            Assert.Equal("", TextOf("lblEnd"));
            Assert.Equal("", TextOf("lblMsg"));
            // The form also copies the clicked day into the custom-date picker.
            Assert.Equal(day, Find<DateTimePicker>("cdTargetDate").Value.Date);
        }

        [Fact]
        public void DoubleClickDayShowsTheDate()
        {
            DateTime day = ThisMonth(Today.Day == 3 ? 4 : 3);
            Click(DayPoint(day));

            // The box is compared whole, so it must name the day the first click selected.
            Assert.Equal("日付がダブルクリックされました。選択日:" + Day(day), MessageBoxText(() => Click(DayPoint(day), "OnMouseDoubleClick")));
        }

        [Fact]
        public void KeysMoveTheDate()
        {
            // Each key moves on from where the previous one left, starting on a Wednesday the
            // 16th.
            calendar.SelectedDate = new DateTime(2026, 12, 16); // a Wednesday
            // Home goes back 3 days to Sunday the 13th and End on 6 to Saturday the 19th; PageUp
            // from the 31st lands on the 30th, the shorter month's last day, and later moves keep
            // the 30th.
            var steps = new[]
            {
                Tuple.Create(Keys.Left, new DateTime(2026, 12, 15)),
                Tuple.Create(Keys.Right, new DateTime(2026, 12, 16)),
                Tuple.Create(Keys.Up, new DateTime(2026, 12, 9)),
                Tuple.Create(Keys.Down, new DateTime(2026, 12, 16)),
                Tuple.Create(Keys.Home, new DateTime(2026, 12, 13)),
                Tuple.Create(Keys.End, new DateTime(2026, 12, 19)),
                Tuple.Create(Keys.Control | Keys.Home, new DateTime(2026, 12, 1)),
                Tuple.Create(Keys.Control | Keys.End, new DateTime(2026, 12, 31)),
                Tuple.Create(Keys.PageUp, new DateTime(2026, 11, 30)),
                Tuple.Create(Keys.PageDown, new DateTime(2026, 12, 30)),
                Tuple.Create(Keys.Control | Keys.PageUp, new DateTime(2025, 12, 30)),
                Tuple.Create(Keys.Control | Keys.PageDown, new DateTime(2026, 12, 30)),
                Tuple.Create(Keys.Control | Keys.T, Today),
            };
            foreach (var step in steps)
            {
                Press(step.Item1);
                Assert.Equal(Day(step.Item2), TextOf("lblStart"));
            }

            Find<Label>("lblMsg").Text = "msg";
            // Space re-chooses the same day, raising ClickDate without a change, which is enough
            // for the form to clear the message.
            Press(Keys.Space);
            Assert.Equal("", TextOf("lblMsg"));
            // Enter also chooses the day, then raises the Enter event, whose modal box is answered
            // here.
            Assert.Equal("[Enter]キーが押下されました。", MessageBoxText(() => Press(Keys.Enter)));
            Assert.Equal(Today, calendar.SelectedDate);
        }

        [Fact]
        public void PickerSetsTheDateInsideTheRangeOnly()
        {
            // The time of day is dropped; only the date part becomes the selection.
            Find<DateTimePicker>("settingDate").Value = new DateTime(2027, 3, 4, 15, 30, 0);
            Assert.Equal(new DateTime(2027, 3, 4), calendar.SelectedDate);
            Assert.Equal("2027/03/04", TextOf("lblStart"));

            // With the lower bound past the asked day, the calendar refuses it and the form shows
            // the warning; the earlier selection stays.
            Find<DateTimePicker>("MinDate").Value = new DateTime(2027, 1, 1);
            Find<DateTimePicker>("settingDate").Value = new DateTime(2026, 6, 1);

            Assert.Equal("最小値から最大値以外の日付が設定されました。", TextOf("lblMsg"));
            Assert.Equal(new DateTime(2027, 3, 4), calendar.SelectedDate);
        }

        [Fact]
        public void MinAndMaxDateBoundClicksKeysAndCode()
        {
            const string warning = "最小値から最大値以外の日付が設定されました。";
            // Selected before the bounds narrow, so the current selection sits inside them.
            Click(DayPoint(ThisMonth(10)));
            Find<DateTimePicker>("MinDate").Value = ThisMonth(10);
            Find<DateTimePicker>("MaxDate").Value = ThisMonth(20);

            // One below the lower bound, so the click is refused.
            Click(DayPoint(ThisMonth(9)));
            Assert.Equal(warning, TextOf("lblMsg"));
            Click(DayPoint(ThisMonth(12)));
            Assert.Equal("", TextOf("lblMsg"));

            // From the 12th, Down reaches the 19th; the 26th lies past the 20th and is refused,
            // leaving the 19th.
            Press(Keys.Down);
            Press(Keys.Down);
            Assert.Equal(warning, TextOf("lblMsg"));
            Assert.Equal(ThisMonth(19), calendar.SelectedDate);

            Find<Label>("lblMsg").Text = "";
            // Setting the property in code goes through the same range check as clicks and keys.
            calendar.SelectedDate = ThisMonth(21);
            Assert.Equal(warning, TextOf("lblMsg"));
            Assert.Equal(ThisMonth(19), calendar.SelectedDate);
        }

        [Fact]
        public void MultiSelectReportsTheRangeWithShiftClick()
        {
            Label hint = Find<Label>("MultiSelMsgLabel");
            Assert.False(hint.Visible);
            Find<RadioButton>("MultiSelectOn").Checked = true;
            Assert.True(hint.Visible);

            Click(DayPoint(ThisMonth(20)));
            // Shift is held on the real keyboard because the calendar reads the modifier state
            // from the system, not from the click arguments.
            Point screen = calendar.PointToScreen(DayPoint(ThisMonth(8)));
            Xdotool("mousemove " + screen.X + " " + screen.Y + " keydown shift");
            // Released in finally so a failed click can't leave Shift down for later tests.
            try { Click(DayPoint(ThisMonth(8))); }
            finally { Xdotool("keyup shift"); }

            // The range is reported earlier day first, whichever end was clicked last.
            Assert.Equal(Day(ThisMonth(8)), TextOf("lblStart"));
            Assert.Equal(Day(ThisMonth(20)), TextOf("lblEnd"));
            // A plain click ends the range and the form clears the end label.
            Click(DayPoint(ThisMonth(20)));
            Assert.Equal("", TextOf("lblEnd"));
            Find<RadioButton>("MultiSelectOff").Checked = true;
            Assert.False(hint.Visible);
        }

        /// <summary>Holds or moves as a user would, then lets the form take the X events.</summary>
        private static void Xdotool(string arguments)
        {
            // Pumps messages ten times over about 200 ms after the tool exits.
            Process.Start("xdotool", arguments).WaitForExit();
            for (int i = 0; i < 10; i++)
            {
                System.Threading.Thread.Sleep(20);
                Application.DoEvents();
            }
        }

        [Fact]
        public void StartOfWeekMondayPutsMondayFirst()
        {
            Find<ComboBox>("cmbStartOfWeek").SelectedIndex = 1;
            // Only the size is used, and it does not depend on the week's first day.
            Size cell = DayCell(Today).Size;
            // The second row always lies in the shown month, since its first cell is between the
            // 2nd and the 8th, and with Monday first column one holds a Monday.
            Click(new Point(cell.Width / 2, 42 + cell.Height * 3 / 2)); // first column, second row
            Assert.Equal(DayOfWeek.Monday, calendar.SelectedDate.DayOfWeek);

            // Right moves to Tuesday; Home then goes back to the week's first day, counted from
            // Monday.
            Press(Keys.Right);
            Press(Keys.Home);
            Assert.Equal(DayOfWeek.Monday, calendar.SelectedDate.DayOfWeek);
        }

        [Fact]
        public void MonthButtonsMoveTheActiveDayOnlyWhenAsked()
        {
            Point previous = new Point(20, 12), next = new Point(calendar.ClientSize.Width - 20, 12);
            // One month on from the 31st has no 31st, so the day becomes the 28th, and moving back
            // keeps the 28th.
            calendar.SelectedDate = new DateTime(2027, 1, 31);
            Click(next);
            Assert.Equal("2027/02/28", TextOf("lblStart"));
            Click(previous);
            Assert.Equal("2027/01/28", TextOf("lblStart"));

            // With the option off, the buttons change only the shown month and the selection stays
            // put.
            Find<RadioButton>("rdoMonthMoveActiveDateOff").Checked = true;
            Click(next);
            Assert.Equal(new DateTime(2027, 1, 28), calendar.SelectedDate);
            // DayPoint is right only while February is shown, so this click also proves the button
            // moved the view.
            Click(DayPoint(new DateTime(2027, 2, 15)));
            Assert.Equal("2027/02/15", TextOf("lblStart"));
            // A click and a double-click on the button each advance one month; the April 15th
            // click lands only if both counted.
            Click(next);
            Click(next, "OnMouseDoubleClick");
            Click(DayPoint(new DateTime(2027, 4, 15)));
            Assert.Equal("2027/04/15", TextOf("lblStart"));
        }

        [Fact]
        public void TitleClickGoesToTodayOnlyWhenAsked()
        {
            Point title = new Point(calendar.ClientSize.Width / 2, 12);
            calendar.SelectedDate = new DateTime(2020, 5, 5);
            Click(title);
            Assert.Equal(Today, calendar.SelectedDate);

            // With the option off, the title click changes nothing.
            Find<RadioButton>("rdoThisDateMoveOff").Checked = true;
            calendar.SelectedDate = new DateTime(2020, 5, 5);
            Click(title);
            Assert.Equal(new DateTime(2020, 5, 5), calendar.SelectedDate);
        }

        [Fact]
        public void ActiveDayStyleAndColours()
        {
            calendar.SelectedDate = ThisMonth(10);
            Rectangle cell = DayCell(ThisMonth(10));
            // One pixel in from the cell's left edge at half height, on the active day's 2-pixel
            // outline.
            Point border = new Point(cell.X + 1, cell.Y + cell.Height / 2);
            ComboBox style = Find<ComboBox>("cmbActiveBorderStyle");
            // The rectangle style is the default, so only its colour group starts enabled.
            ShowTab("tabPage3");
            Assert.True(Find<GroupBox>("GroupBox7").Enabled);
            Assert.False(Find<GroupBox>("GroupBox8").Enabled);

            // The picked colour must reach both the sample label and the drawn outline.
            PickColor("Button1", true);
            AssertColor(Picked, Find<Label>("lblActiveDayStyle_BorderColor").BackColor);
            AssertColor(Picked, Pixel(border));

            // Index 1 is the gradation style, which swaps the enabled groups.
            style.SelectedIndex = 1;
            Assert.False(Find<GroupBox>("GroupBox7").Enabled);
            Assert.True(Find<GroupBox>("GroupBox8").Enabled);
            Assert.Equal(ActiveBorderStyle.Gradation, calendar.ActiveDayStyle.BorderStyle);
            // The end colour dialog is cancelled, so the end keeps its white default.
            PickColor("Button2", true);
            PickColor("Button3", false);
            AssertColor(Picked, Find<Label>("lblActiveDayStyle_GradationStartColor").BackColor);
            AssertColor(Color.White, Find<Label>("lblActiveDayStyle_GradationEndColor").BackColor);
            // The gradient runs top to bottom; the picked colour has blue 128 and white has 255,
            // so the top pixel's blue must be lower.
            Color top = Pixel(cell.Location + new Size(3, 3)), bottom = Pixel(new Point(cell.X + 3, cell.Bottom - 3));
            Assert.True(top.B < bottom.B, top + " should be the yellow end of the gradient, " + bottom + " the white one");
        }

        [Fact]
        public void AddingTheFixedSetColoursAndListsItsDays()
        {
            ShowTab("tabPage2");
            ClickButton("btnCustomDateAppend");

            Assert.Equal(6, GridRows());
            Assert.Equal("カスタム日付が登録されました。" + Day(ThisMonth(15)), TextOf("lblCustomDateMessage"));
            Assert.Equal(new[] { 5, 10, 15, 17, 23, 24 }, calendar.CustomDate.Select(c => c.TargetDate.Day));
            // Checked by pixel, so the painted fill is proven, not just the stored entry.
            AssertColor(Color.Blue, CellColor(ThisMonth(5)));
            AssertColor(Color.Red, CellColor(ThisMonth(23)));
        }

        [Fact]
        public void RegisteringOneDateTakesItsColoursAndTooltipAndReplacesTheDay()
        {
            ShowTab("tabPage2");
            DateTime day = ThisMonth(12);
            Find<DateTimePicker>("cdTargetDate").Value = day;
            // The fore colour dialog is cancelled, leaving the form's white.
            PickColor("cdBackColorBtn", true);
            PickColor("cdForeColorBtn", false);
            Find<TextBox>("cdToolTip").Text = "会議";
            // Registering the same day twice keeps one entry, the later tooltip replacing the
            // first.
            ClickButton("btnCdAdd");
            Find<TextBox>("cdToolTip").Text = "打合せ";
            ClickButton("btnCdAdd");

            CustomDate entry = Assert.Single(calendar.CustomDate);
            Assert.Equal(day, entry.TargetDate);
            AssertColor(Picked, entry.BackColor);
            AssertColor(Color.White, entry.ForeColor);
            Assert.Equal(1, GridRows());
            AssertColor(Picked, CellColor(day));
            // Moving onto the day changes the hovered day, which sets that entry's tooltip.
            Raise(calendar, "OnMouseMove", new MouseEventArgs(MouseButtons.None, 0, DayPoint(day).X, DayPoint(day).Y, 0));
            ToolTip tip = (ToolTip)typeof(MonthCalendarM).GetField("toolTip", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(calendar);
            Assert.Equal("打合せ", tip.GetToolTip(calendar));
        }

        [Fact]
        public void ViewShowsTheEntriesAndDeleteFollowsTheRows()
        {
            ShowTab("tabPage2");
            // Reading puts the six entries back in the calendar, but the grid stays empty and
            // delete disabled until View lists them.
            ClickButton("btnCustomDateAppend");
            ClickButton("btnCustomDateSave");
            ClickButton("btnCustomDataDel");
            ClickButton("btnCustomFileRead");
            Assert.Equal(0, GridRows());
            Assert.False(Find<Button>("btnCdDel").Enabled);

            ClickButton("btnCustomDateView");
            Assert.Equal(6, GridRows());
            Assert.True(Find<Button>("btnCdDel").Enabled);
        }

        [Fact]
        public void DeleteRemovesTheSelectedDate()
        {
            ShowTab("tabPage2");
            ClickButton("btnCustomDateAppend");
            DataGridView grid = Find<DataGridView>("dataGridView1");
            // Row 1 is the second entry in day order, the 10th.
            grid.CurrentCell = grid[0, 1];
            ClickButton("btnCdDel");

            Assert.Equal(5, GridRows());
            Assert.False(calendar.ContainsKey(ThisMonth(10)));
            Assert.Equal("カスタム日付データ " + Day(ThisMonth(10)) + " が削除されました...", TextOf("lblCustomDateMessage"));
            // With the entry gone, the cell falls back to the calendar's own back colour.
            AssertColor(calendar.BackColor, CellColor(ThisMonth(10)));
        }

        [Fact]
        public void DeleteAllEmptiesTheGrid()
        {
            ShowTab("tabPage2");
            ClickButton("btnCustomDateAppend");
            ClickButton("btnCustomDataDel");

            Assert.Equal(0, GridRows());
            Assert.Empty(calendar.CustomDate);
            Assert.False(Find<Button>("btnCdDel").Enabled);
            Assert.Equal("カスタム日付データすべての削除が正常に完了しました...", TextOf("lblCustomDateMessage"));
        }

        [Fact]
        public void SaveWritesTheFile()
        {
            ShowTab("tabPage2");
            // Deleted first so the count below can only come from this save.
            File.Delete(SavedFile);
            ClickButton("btnCustomDateAppend");
            ClickButton("btnCustomDateSave");

            Assert.Equal("カスタム日付設定ファイル[" + SavedFile + " の保存が完了しました...", TextOf("lblCustomDateMessage"));
            Assert.Equal(6, System.Xml.Linq.XElement.Load(SavedFile).Elements().Count());
        }

        [Fact]
        public void ReadBringsTheSavedDatesBackOrShowsTheMissingFile()
        {
            ShowTab("tabPage2");
            // With no file, reading fails and the form shows an error box naming the file.
            File.Delete(SavedFile);
            string error = MessageBoxText(() => ClickButton("btnCustomFileRead"));
            Assert.Contains("CustomDate.xml", error);

            ClickButton("btnCustomDateAppend");
            ClickButton("btnCustomDateSave");
            ClickButton("btnCustomDataDel");
            ClickButton("btnCustomFileRead");

            Assert.Equal("カスタム日付設定ファイル[" + SavedFile + " の読込みが完了しました...", TextOf("lblCustomDateMessage"));
            // Tooltips come back with their days; the 10th and 17th share one text.
            Assert.Equal(new[] { "5 特別な日", "10 カスタム日付上書き", "15 誕生日", "17 カスタム日付上書き", "23 休暇", "24 休暇" },
                calendar.CustomDate.Select(c => c.TargetDate.Day + " " + c.ToolTip));
            AssertColor(Color.Red, CellColor(ThisMonth(24)));
        }

        [Fact]
        public void ReadAsyncBringsTheSavedDatesBack()
        {
            ShowTab("tabPage2");
            File.Delete(SavedFile);
            // The file is opened before the call returns, so a missing file is reported at once,
            // as in the plain read.
            Assert.Contains("CustomDate.xml", MessageBoxText(() => ClickButton("btnCustomFileReadAsync")));
            // A root element that is never closed, so loading the XML fails.
            File.WriteAllText(SavedFile, "<CustomDates>");
            string broken = MessageBoxText(() => ClickButton("btnCustomFileRead"));
            // The worker thread parses and the box appears later from a BeginInvoke callback, so
            // open waits for it; both reads must report the same message.
            Assert.Equal(broken, MessageBoxText(() =>
            {
                ClickButton("btnCustomFileReadAsync");
                WaitFor(() => boxText != null);
            }));

            ClickButton("btnCustomDateAppend");
            ClickButton("btnCustomDateSave");
            ClickButton("btnCustomDataDel");
            // The read completes later on the form's thread; WaitFor pumps messages until the done
            // message appears.
            ClickButton("btnCustomFileReadAsync");
            string done = "カスタム日付設定ファイル[" + SavedFile + " の読込みが完了しました...";
            WaitFor(() => TextOf("lblCustomDateMessage") == done);

            Assert.Equal(done, TextOf("lblCustomDateMessage"));
            Assert.Equal(6, calendar.CustomDate.Count);
        }
    }
}

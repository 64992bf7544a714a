// Stand-in for the month-calendar control library that the two sample programs were written
// against; that library is not in the repository and can't be had. It holds only the members the
// samples' forms call. Built twice: with WISEUPSOFT into WiseupSoft.Win.Control (001_VB), without
// it into CyroTix.Win.Control (002_MonthCalendarMSample).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.IO;
using System.Threading;
using System.Windows.Forms;
using System.Xml.Linq;

#if WISEUPSOFT
namespace WiseupSoft.Win.Control
#else
namespace CyroTix.Win.Control
#endif
{
    using Control = System.Windows.Forms.Control;

#if WISEUPSOFT
    public enum MultiSelect { None, Multi }

    public enum ActiveBorderStyle { DrawRectangle, Gradient }

    public class DateRangeEventArgs : EventArgs
    {
        public DateRangeEventArgs(DateTime start, DateTime end) { Start = start; End = end; }
        public DateTime Start { get; private set; }
        public DateTime End { get; private set; }
    }
#else
    public enum MultiSelect { Off, On }

    public enum ActiveBorderStyle { Rectangle, Gradation }
#endif

    public enum StartOfWeek { Sunday, Monday }

    public class ClickDateEventArgs : EventArgs
    {
        public ClickDateEventArgs(DateTime date) { Date = date; }
        public DateTime Date { get; private set; }
    }

    public class CustomDateAddEventArgs : EventArgs
    {
        public CustomDateAddEventArgs(CustomDate value) { Value = value; }
        public CustomDate Value { get; private set; }
    }

    public class CustomDateRemoveEventArgs : EventArgs
    {
        public CustomDateRemoveEventArgs(DateTime value) { Value = value; }
        public DateTime Value { get; private set; }
    }

    public class CustomDateSaveCompletedEventArgs : EventArgs
    {
        public CustomDateSaveCompletedEventArgs(string saveFile) { SaveFile = saveFile; }
        public string SaveFile { get; private set; }
    }

    public class CustomDateReadCompletedEventArgs : EventArgs
    {
        public CustomDateReadCompletedEventArgs(string readFile) { ReadFile = readFile; }
        public string ReadFile { get; private set; }
    }

    /// <summary>A day drawn in its own colours, with a tooltip.</summary>
    public class CustomDate
    {
        public CustomDate() { }

        public CustomDate(DateTime targetDate, Color backColor, Color foreColor, string toolTip)
        {
            TargetDate = targetDate;
            BackColor = backColor;
            ForeColor = foreColor;
            ToolTip = toolTip;
        }

        public DateTime TargetDate { get; set; }
        public Color BackColor { get; set; }
        public Color ForeColor { get; set; }
        public string ToolTip { get; set; }
    }

    /// <summary>How the active day is drawn: outlined in BorderColor, or filled with a gradient.</summary>
    public class ActiveDayStyle
    {
        private readonly Control owner;
        private ActiveBorderStyle borderStyle;
        private Color borderColor = Color.Blue;
        private Color gradationStartColor = Color.PowderBlue;
        private Color gradationEndColor = Color.White;

        internal ActiveDayStyle(Control owner) { this.owner = owner; }

        public ActiveBorderStyle BorderStyle
        {
            get { return borderStyle; }
            set { borderStyle = value; owner.Invalidate(); }
        }

        public Color BorderColor
        {
            get { return borderColor; }
            set { borderColor = value; owner.Invalidate(); }
        }

        public Color GradationStartColor
        {
            get { return gradationStartColor; }
            set { gradationStartColor = value; owner.Invalidate(); }
        }

        public Color GradationEndColor
        {
            get { return gradationEndColor; }
            set { gradationEndColor = value; owner.Invalidate(); }
        }
    }

    /// <summary>The colours of the control itself.</summary>
    public class CtrlStyle
    {
        private readonly Control owner;
        private Color activeBorder = SystemColors.Highlight;

        internal CtrlStyle(Control owner) { this.owner = owner; }

        /// <summary>The outer border while the control has focus.</summary>
        public Color ActiveBorder
        {
            get { return activeBorder; }
            set { activeBorder = value; owner.Invalidate(); }
        }
    }

    public class MonthCalendarM : Control
    {
        private const int HeaderHeight = 24;
        private const int WeekdayHeight = 18;
        private const string FileName = "CustomDate.xml";

        private readonly SortedDictionary<DateTime, CustomDate> customDates = new SortedDictionary<DateTime, CustomDate>();
        private readonly ToolTip toolTip = new ToolTip { ShowAlways = true };
        private DateTime selectedDate = DateTime.Today;
        private DateTime shownMonth = new DateTime(DateTime.Today.Year, DateTime.Today.Month, 1);
        private DateTime minDate = new DateTime(1753, 1, 1);
        private DateTime maxDate = new DateTime(9998, 12, 31);
        private DateTime? rangeEnd;
        private DateTime? hoveredDay;
        private MultiSelect multiSelect;
        private StartOfWeek startOfWeek;

        public event EventHandler SelectedDateChanged;
        public event EventHandler<ClickDateEventArgs> ClickDate;
        public event EventHandler DoubleClickDate;
        public event EventHandler EnterKeyClick;
        public event EventHandler<DateRangeEventArgs> MultiDateSelected;
        public event EventHandler ArgumentOutOfRange;
        public event EventHandler<CustomDateAddEventArgs> CustomDateAddCompleted;
        public event EventHandler<CustomDateRemoveEventArgs> CustomDateRemoveCompleted;
        public event EventHandler CustomDateClearCompleted;
        public event EventHandler<CustomDateSaveCompletedEventArgs> CustomDateSaveCompleted;
        public event EventHandler<CustomDateReadCompletedEventArgs> CustomDateReadCompleted;

        public MonthCalendarM()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.Selectable, true);
            BackColor = SystemColors.Window;
            ActiveDayStyle = new ActiveDayStyle(this);
            CtrlStyle = new CtrlStyle(this);
            ThisDateMove = true;
            MonthMoveActiveDate = true;
        }

        public ActiveDayStyle ActiveDayStyle { get; private set; }

        public CtrlStyle CtrlStyle { get; private set; }

        /// <summary>A click on the shown year and month selects today.</summary>
        public bool ThisDateMove { get; set; }

        /// <summary>[前月]/[次月] move the active day along with the shown month.</summary>
        public bool MonthMoveActiveDate { get; set; }

        /// <summary>The active day; a day outside MinDate..MaxDate raises ArgumentOutOfRange instead.</summary>
        public DateTime SelectedDate
        {
            get { return selectedDate; }
            set { MoveTo(value); }
        }

        public DateTime MinDate
        {
            get { return minDate; }
            set { minDate = value.Date; Invalidate(); }
        }

        public DateTime MaxDate
        {
            get { return maxDate; }
            set { maxDate = value.Date; Invalidate(); }
        }

        public MultiSelect MultiSelect
        {
            get { return multiSelect; }
            set { multiSelect = value; rangeEnd = null; Invalidate(); }
        }

        public StartOfWeek StartOfWeek
        {
            get { return startOfWeek; }
            set { startOfWeek = value; Invalidate(); }
        }

        /// <summary>The custom dates, ordered by day, as a new list on each read.</summary>
        public List<CustomDate> CustomDate
        {
            get { return new List<CustomDate>(customDates.Values); }
        }

        /// <summary>Adds the entries; a day that has one already gets the new one instead.</summary>
        public void CustomDateAdd(params CustomDate[] values)
        {
            foreach (CustomDate value in values)
            {
                customDates[value.TargetDate.Date] = value;
                Invalidate();
                if (CustomDateAddCompleted != null) CustomDateAddCompleted(this, new CustomDateAddEventArgs(value));
            }
        }

        public bool ContainsKey(DateTime date)
        {
            return customDates.ContainsKey(date.Date);
        }

        public void CustomDateRemove(DateTime date)
        {
            if (!customDates.Remove(date.Date)) return;
            Invalidate();
            if (CustomDateRemoveCompleted != null) CustomDateRemoveCompleted(this, new CustomDateRemoveEventArgs(date));
        }

        public void CustomDateClear()
        {
            customDates.Clear();
            Invalidate();
            if (CustomDateClearCompleted != null) CustomDateClearCompleted(this, EventArgs.Empty);
        }

        /// <summary>Writes the custom dates to CustomDate.xml in the program's folder.</summary>
        public void CustomDateFileSave()
        {
            CustomDateFileSave(DefaultFile);
        }

        public void CustomDateFileSave(string path)
        {
            XElement root = new XElement("CustomDates");
            foreach (CustomDate value in customDates.Values)
            {
                root.Add(new XElement("CustomDate",
                    new XAttribute("TargetDate", value.TargetDate),
                    new XAttribute("BackColor", ColorTranslator.ToHtml(value.BackColor)),
                    new XAttribute("ForeColor", ColorTranslator.ToHtml(value.ForeColor)),
                    new XAttribute("ToolTip", value.ToolTip ?? "")));
            }
            path = Path.GetFullPath(path);
            root.Save(path);
            if (CustomDateSaveCompleted != null) CustomDateSaveCompleted(this, new CustomDateSaveCompletedEventArgs(path));
        }

        /// <summary>Replaces the custom dates with those of CustomDate.xml in the program's folder.</summary>
        public void CustomDateFileRead()
        {
            string path = DefaultFile;
            using (Stream stream = File.OpenRead(path))
            {
                ApplyRead(Read(stream), path);
            }
        }

        /// <summary>
        /// Reads CustomDate.xml off the UI thread and applies it on the owner's thread. A missing
        /// file throws before this returns; a file that can't be read is
        /// reported in an error box on the owner's thread.
        /// </summary>
        public void CustomDateFileReadAsync(Control owner)
        {
            string path = DefaultFile;
            Stream stream = File.OpenRead(path);
            ThreadPool.QueueUserWorkItem(delegate
            {
                List<CustomDate> values = null;
                Exception error = null;
                try
                {
                    using (stream) values = Read(stream);
                }
                catch (Exception ex)
                {
                    error = ex;
                }
                owner.BeginInvoke((MethodInvoker)delegate
                {
                    if (error != null) MessageBox.Show(owner, error.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    else ApplyRead(values, path);
                });
            });
        }

        private static string DefaultFile
        {
            get { return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, FileName); }
        }

        private static List<CustomDate> Read(Stream stream)
        {
            List<CustomDate> values = new List<CustomDate>();
            foreach (XElement element in XElement.Load(stream).Elements("CustomDate"))
            {
                values.Add(new CustomDate((DateTime)element.Attribute("TargetDate"),
                    ColorTranslator.FromHtml((string)element.Attribute("BackColor")),
                    ColorTranslator.FromHtml((string)element.Attribute("ForeColor")),
                    (string)element.Attribute("ToolTip")));
            }
            return values;
        }

        private void ApplyRead(List<CustomDate> values, string path)
        {
            customDates.Clear();
            foreach (CustomDate value in values) customDates[value.TargetDate.Date] = value;
            Invalidate();
            if (CustomDateReadCompleted != null) CustomDateReadCompleted(this, new CustomDateReadCompletedEventArgs(path));
        }

        /// <summary>Selects the day and shows its month; refuses a day outside MinDate..MaxDate.</summary>
        private bool MoveTo(DateTime date)
        {
            date = date.Date;
            if (!Allowed(date, date)) return false;
            bool changed = date != selectedDate || rangeEnd.HasValue;
            selectedDate = date;
            shownMonth = new DateTime(date.Year, date.Month, 1);
            rangeEnd = null;
            Invalidate();
            if (changed && SelectedDateChanged != null) SelectedDateChanged(this, EventArgs.Empty);
            return true;
        }

        private void Choose(DateTime date)
        {
            if (MoveTo(date) && ClickDate != null) ClickDate(this, new ClickDateEventArgs(selectedDate));
        }

        private void MoveMonth(int months)
        {
            if (MonthMoveActiveDate)
            {
                MoveTo(selectedDate.AddMonths(months));
                return;
            }
            DateTime month = shownMonth.AddMonths(months);
            if (!Allowed(month, month.AddMonths(1).AddDays(-1))) return;
            shownMonth = month;
            Invalidate();
        }

        /// <summary>Whether a span reaches into MinDate..MaxDate; raises ArgumentOutOfRange when not.</summary>
        private bool Allowed(DateTime first, DateTime last)
        {
            if (last >= minDate && first <= maxDate) return true;
            if (ArgumentOutOfRange != null) ArgumentOutOfRange(this, EventArgs.Empty);
            return false;
        }

        private Rectangle PreviousButton
        {
            get { return new Rectangle(2, 2, 36, HeaderHeight - 4); }
        }

        private Rectangle NextButton
        {
            get { return new Rectangle(ClientSize.Width - 38, 2, 36, HeaderHeight - 4); }
        }

        private Size CellSize
        {
            get { return new Size(ClientSize.Width / 7, (ClientSize.Height - HeaderHeight - WeekdayHeight) / 6); }
        }

        private DateTime FirstShownDay
        {
            get { return shownMonth.AddDays(-DaysFromWeekStart(shownMonth)); }
        }

        /// <summary>The day's column, counted from StartOfWeek.</summary>
        private int DaysFromWeekStart(DateTime day)
        {
            return ((int)day.DayOfWeek - (int)startOfWeek + 7) % 7;
        }

        private Rectangle DayRectangle(int index)
        {
            Size cell = CellSize;
            return new Rectangle(index % 7 * cell.Width, HeaderHeight + WeekdayHeight + index / 7 * cell.Height, cell.Width, cell.Height);
        }

        private DateTime? DayAt(Point point)
        {
            Size cell = CellSize;
            int column = point.X / cell.Width;
            int row = (point.Y - HeaderHeight - WeekdayHeight) / cell.Height;
            if (point.Y < HeaderHeight + WeekdayHeight || column > 6 || row > 5) return null;
            return FirstShownDay.AddDays(row * 7 + column);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            Graphics g = e.Graphics;
            Size cell = CellSize;
            ControlPaint.DrawButton(g, PreviousButton, ButtonState.Normal);
            ControlPaint.DrawButton(g, NextButton, ButtonState.Normal);
            TextRenderer.DrawText(g, "前月", Font, PreviousButton, SystemColors.ControlText);
            TextRenderer.DrawText(g, "次月", Font, NextButton, SystemColors.ControlText);
            TextRenderer.DrawText(g, shownMonth.ToString("yyyy年MM月"), Font, new Rectangle(0, 0, ClientSize.Width, HeaderHeight), ForeColor);
            for (int column = 0; column < 7; column++)
            {
                Rectangle weekday = new Rectangle(column * cell.Width, HeaderHeight, cell.Width, WeekdayHeight);
                TextRenderer.DrawText(g, "日月火水木金土".Substring(((int)startOfWeek + column) % 7, 1), Font, weekday, SystemColors.GrayText);
            }
            DateTime first = FirstShownDay;
            for (int index = 0; index < 42; index++)
            {
                DateTime day = first.AddDays(index);
                Rectangle bounds = DayRectangle(index);
                Color text = day.Month != shownMonth.Month || day < minDate || day > maxDate ? SystemColors.GrayText : ForeColor;
                CustomDate custom;
                if (customDates.TryGetValue(day, out custom))
                {
                    using (Brush brush = new SolidBrush(custom.BackColor)) g.FillRectangle(brush, bounds);
                    text = custom.ForeColor;
                }
                else if (rangeEnd.HasValue && day >= Min(selectedDate, rangeEnd.Value) && day <= Max(selectedDate, rangeEnd.Value))
                {
                    g.FillRectangle(SystemBrushes.Highlight, bounds);
                    text = SystemColors.HighlightText;
                }
                if (day == selectedDate)
                {
                    Rectangle inner = Rectangle.Inflate(bounds, -1, -1);
                    if (ActiveDayStyle.BorderStyle == default(ActiveBorderStyle))
                    {
                        using (Pen pen = new Pen(ActiveDayStyle.BorderColor, 2)) g.DrawRectangle(pen, inner);
                    }
                    else
                    {
                        using (Brush brush = new LinearGradientBrush(bounds, ActiveDayStyle.GradationStartColor, ActiveDayStyle.GradationEndColor, LinearGradientMode.Vertical)) g.FillRectangle(brush, inner);
                        text = ForeColor;
                    }
                }
                TextRenderer.DrawText(g, day.Day.ToString(), Font, bounds, text);
            }
            using (Pen border = new Pen(Focused ? CtrlStyle.ActiveBorder : SystemColors.ControlDark))
            {
                g.DrawRectangle(border, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1);
            }
        }

        private static DateTime Min(DateTime a, DateTime b) { return a < b ? a : b; }

        private static DateTime Max(DateTime a, DateTime b) { return a > b ? a : b; }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            Focus();
            base.OnMouseDown(e);
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            if (e.Button != MouseButtons.Left) return;
            if (PreviousButton.Contains(e.Location)) MoveMonth(-1);
            else if (NextButton.Contains(e.Location)) MoveMonth(1);
            else if (e.Y < HeaderHeight)
            {
                if (ThisDateMove) MoveTo(DateTime.Today);
            }
            else
            {
                DateTime? day = DayAt(e.Location);
                if (!day.HasValue) return;
                if (multiSelect != default(MultiSelect) && (ModifierKeys & Keys.Shift) != 0)
                {
                    if (!Allowed(day.Value, day.Value)) return;
                    rangeEnd = day;
                    Invalidate();
                    if (MultiDateSelected != null)
                        MultiDateSelected(this, new DateRangeEventArgs(Min(selectedDate, day.Value), Max(selectedDate, day.Value)));
                }
                else Choose(day.Value);
            }
        }

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            // The second of two quick clicks on the header arrives here; it counts as a click too.
            if (e.Y < HeaderHeight) OnMouseClick(e);
            else if (e.Button == MouseButtons.Left && DayAt(e.Location).HasValue && DoubleClickDate != null) DoubleClickDate(this, EventArgs.Empty);
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            DateTime? day = DayAt(e.Location);
            if (day == hoveredDay) return;
            hoveredDay = day;
            CustomDate custom;
            toolTip.SetToolTip(this, day.HasValue && customDates.TryGetValue(day.Value, out custom) ? custom.ToolTip : null);
        }

        protected override void OnGotFocus(EventArgs e)
        {
            base.OnGotFocus(e);
            Invalidate();
        }

        protected override void OnLostFocus(EventArgs e)
        {
            base.OnLostFocus(e);
            Invalidate();
        }

        protected override bool IsInputKey(Keys keyData)
        {
            switch (keyData & Keys.KeyCode)
            {
                case Keys.Left: case Keys.Right: case Keys.Up: case Keys.Down:
                case Keys.Home: case Keys.End: case Keys.PageUp: case Keys.PageDown: case Keys.Enter:
                    return true;
            }
            return base.IsInputKey(keyData);
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            int fromWeekStart = DaysFromWeekStart(selectedDate);
            switch (e.KeyCode)
            {
                case Keys.Left: MoveTo(selectedDate.AddDays(-1)); break;
                case Keys.Right: MoveTo(selectedDate.AddDays(1)); break;
                case Keys.Up: MoveTo(selectedDate.AddDays(-7)); break;
                case Keys.Down: MoveTo(selectedDate.AddDays(7)); break;
                case Keys.Home: MoveTo(e.Control ? shownMonth : selectedDate.AddDays(-fromWeekStart)); break;
                case Keys.End: MoveTo(e.Control ? shownMonth.AddMonths(1).AddDays(-1) : selectedDate.AddDays(6 - fromWeekStart)); break;
                case Keys.PageUp: MoveTo(e.Control ? selectedDate.AddYears(-1) : selectedDate.AddMonths(-1)); break;
                case Keys.PageDown: MoveTo(e.Control ? selectedDate.AddYears(1) : selectedDate.AddMonths(1)); break;
                case Keys.T: if (e.Control) MoveTo(DateTime.Today); break;
                case Keys.Space: Choose(selectedDate); break;
                case Keys.Enter:
                    Choose(selectedDate);
                    if (EnterKeyClick != null) EnterKeyClick(this, EventArgs.Empty);
                    break;
            }
        }
    }
}

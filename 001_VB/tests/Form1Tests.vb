''' <summary>Drives the real Form1, the startup object, through its controls.</summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Read once when the class is first used; ThisMonth and every expected date in these tests are
    ''' built from it, so all tests share the same day.
    ''' </summary>
    Private Shared ReadOnly Today As Date = Date.Today
    ''' <summary>
    ''' The file that the save and read buttons use, next to the test binary. Tests delete it first
    ''' so that each one starts without a saved file.
    ''' </summary>
    Private Shared ReadOnly SavedFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CustomDate.xml")
    ''' <summary>
    ''' Path.GetFullPath resolves this relative name against the current directory.
    ''' SaveWritesBothFiles expects the save to write a second copy here, with the same text as
    ''' SavedFile.
    ''' </summary>
    Private Shared ReadOnly SecondFile As String = Path.GetFullPath("カスタム日付設定ファイル(CustomDate.xml)のパス")
    ''' <summary>
    ''' Compared as a whole string against lblMsg by four assertions, so any change to the form's
    ''' wording breaks all of them.
    ''' </summary>
    Private Const OutOfRange As String = "最小値から最大値以外の日付が設定されました。"
    ' The colour the first-row, second swatch of the colour dialog's base colours gives.
    Private Shared ReadOnly Picked As Color = Color.FromArgb(255, 255, 128)
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own Form1, which Dispose
    ''' releases afterwards.
    ''' </summary>
    Private ReadOnly form As New Form1()
    Private ReadOnly calendar As MonthCalendarM

    Public Sub New()
        ' Showing the form and pumping messages once creates the handles and lays out the
        ' controls. The later reads of ClientSize and pixels depend on that.
        form.Show()
        Application.DoEvents()
        calendar = Find(Of MonthCalendarM)("MonthCalendarM")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' Searches nested controls too. Find returns an empty array when no control has the name,
        ' so the index throws and the test fails here; a control of the wrong type fails in CType
        ' instead.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Function TextOf(name As String) As String
        Return Find(Of Control)(name).Text
    End Function

    Private Shared Function Day(value As Date) As String
        Return value.ToString("yyyy/MM/dd")
    End Function

    Private Shared Function ThisMonth(dayOfMonth As Integer) As Date
        Return New Date(Today.Year, Today.Month, dayOfMonth)
    End Function

    Private Shared Sub Raise(control As Control, method As String, e As EventArgs)
        ' GetMethod looks on Control, so the method must be declared there. Invoke still
        ' dispatches virtually, so MonthCalendarM's overrides run as if real input had arrived.
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {e})
    End Sub

    Private Sub Click(point As Point, Optional method As String = "OnMouseClick")
        ' A left click at client coordinates. Passing OnMouseDoubleClick sends a double-click
        ' through the same path, although the click count stays 1.
        Raise(calendar, method, New MouseEventArgs(MouseButtons.Left, 1, point.X, point.Y, 0))
    End Sub

    ''' <summary>
    ''' Where a day of the shown month stands while the week starts on Sunday: below the 24 px
    ''' header and the 18 px weekday row, six rows of seven share the rest.
    ''' </summary>
    Private Function DayCell(value As Date) As Rectangle
        ' The cell's position in the 7-by-6 grid is the weekday of the 1st (Sunday is 0) plus the
        ' day's offset. For a month whose 1st is a Wednesday (3), the 10th gives 3+9=12, which is
        ' column 12 Mod 7 = 5 and row 12 \ 7 = 1.
        Dim index As Integer = New Date(value.Year, value.Month, 1).DayOfWeek + value.Day - 1
        ' 42 is the 24 px header plus the 18 px weekday row. Integer division leaves any spare
        ' pixels at the right and bottom edges.
        Dim cell As New Size(calendar.ClientSize.Width \ 7, (calendar.ClientSize.Height - 42) \ 6)
        Return New Rectangle((index Mod 7) * cell.Width, 42 + (index \ 7) * cell.Height, cell.Width, cell.Height)
    End Function

    Private Function DayPoint(value As Date) As Point
        Dim cell As Rectangle = DayCell(value)
        Return New Point(cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2)
    End Function

    ''' <summary>The colour of a day's cell near its corner, clear of the number.</summary>
    Private Function CellColor(value As Date) As Color
        ' The 3,3 offset keeps the sample inside the cell, away from both its edge and the day
        ' number.
        Return Pixel(DayCell(value).Location + New Size(3, 3))
    End Function

    Private Sub Press(keys As Keys)
        ' KeyEventArgs carries modifiers in the same value, so Keys.Control Or Keys.Home arrives
        ' as Ctrl+Home.
        Raise(calendar, "OnKeyDown", New KeyEventArgs(keys))
    End Sub

    Private Sub ClickButton(name As String)
        ' Runs the click handlers synchronously. A modal window they open blocks this call until
        ' WithDialog's timer closes it.
        Find(Of Button)(name).PerformClick()
    End Sub

    Private Function Pixel(point As Point) As Color
        ' Pumps pending paints first, so the bitmap shows changes made just before.
        Application.DoEvents()
        Using bitmap As New Bitmap(calendar.Width, calendar.Height)
            ' The whole control is rendered, so point is taken from the control's top-left corner.
            ' The bitmap is disposed after one pixel is read.
            calendar.DrawToBitmap(bitmap, New Rectangle(Point.Empty, calendar.Size))
            Return bitmap.GetPixel(point.X, point.Y)
        End Using
    End Function

    Private Shared Sub AssertColor(expected As Color, actual As Color)
        ' Compares packed ARGB values. A named colour and an equal FromArgb colour then match,
        ' which Color.Equals would not allow.
        Assert.Equal(expected.ToArgb(), actual.ToArgb())
    End Sub

    ''' <summary>Runs open, answering the modal window it shows with answer.</summary>
    Private Shared Sub WithDialog(open As Action, answer As Action(Of Form))
        ' A timer, because a box shown from a BeginInvoke callback runs its loop without Idle.
        Using timer As New Timer With {.Interval = 10}
            ' Each tick looks for any open modal form and returns until open has shown one. The
            ' timer is stopped before answering so that a later tick cannot answer the same window
            ' again.
            AddHandler timer.Tick, Sub(sender, e)
                                       Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                       If dialog Is Nothing Then Return
                                       timer.Stop()
                                       answer(dialog)
                                   End Sub
            ' Started before open because open does not return until the modal window closes. The
            ' ticks then run inside that window's message loop.
            timer.Start()
            open()
        End Using
    End Sub

    ''' <summary>
    ''' Shared so that both the answering lambda and a WaitFor condition can see it. It is reset to
    ''' Nothing on each MessageBoxText call.
    ''' </summary>
    Private Shared boxText As String

    Private Shared Function MessageBoxText(open As Action) As String
        boxText = Nothing
        WithDialog(open, Sub(box)
                             ' Reads the box's text from a non-public field named msgbox_text.
                             ' GetField returns Nothing when no such field exists, and the call
                             ' then throws.
                             boxText = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                             box.Close()
                         End Sub)
        ' Still Nothing if no modal window was found before open returned.
        Return boxText
    End Function

    ''' <summary>Lets the form take its messages until condition holds, for at most two seconds.</summary>
    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        ' 200 passes of 10 ms sleep make the two seconds. On timeout it simply returns, and the
        ' caller's assertion reports the failure.
        For i As Integer = 1 To 200
            If condition() Then Return
            Threading.Thread.Sleep(10)
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>Opens a colour dialog with a button; picks the second base colour and presses OK, or presses Cancel.</summary>
    Private Sub PickColor(button As String, ok As Boolean)
        WithDialog(Sub() ClickButton(button),
                   Sub(dialog)
                       ' Searches the dialog's grandchildren for the control at (25,15), the
                       ' swatch that the Picked colour assumes. First throws if no control is at
                       ' that spot.
                       Dim swatch As Control = dialog.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)()).First(Function(c) c.Location = New Point(25, 15))
                       Raise(swatch, "OnClick", EventArgs.Empty)
                       ' The buttons are matched by their English captions, so the dialog must
                       ' show OK and Cancel.
                       dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = If(ok, "OK", "Cancel")).PerformClick()
                   End Sub)
    End Sub

    Private Sub ShowTab(name As String)
        ' DoEvents lets the new page lay out and paint before its controls are used.
        Find(Of TabControl)("tabControl1").SelectedTab = Find(Of TabPage)(name)
        Application.DoEvents()
    End Sub

    Private Function GridRows() As Integer
        ' Rows.Count includes the new-row placeholder whenever the grid allows adding rows, so the
        ' expected counts depend on that setting.
        Return Find(Of DataGridView)("dataGridView1").Rows.Count
    End Function

    <Fact>
    Public Sub StartShowsTodaySelected()
        Assert.Equal(Today, calendar.SelectedDate)
        Assert.Equal(Day(Today), TextOf("lblStart"))
    End Sub

    <Fact>
    Public Sub ClickDaySelectsItAndClearsTheOtherLabels()
        ' Uses the 10th, or the 11th when today is the 10th. The click therefore always changes
        ' the selection, and SelectedDateChanged must fire.
        Dim target As Date = ThisMonth(If(Today.Day = 10, 11, 10))
        Dim events As New List(Of String)
        AddHandler calendar.SelectedDateChanged, Sub(s, e) events.Add("SelectedDateChanged")
        AddHandler calendar.ClickDate, Sub(s, e) events.Add("ClickDate " & Day(e.Date))
        Find(Of Label)("lblEnd").Text = "end"
        Find(Of Label)("lblMsg").Text = "msg"

        Click(DayPoint(target))

        ' The order is checked as well: the selection change is reported before ClickDate.
        Assert.Equal(New String() {"SelectedDateChanged", "ClickDate " & Day(target)}, events)
        Assert.Equal(Day(target), TextOf("lblStart"))
        Assert.Equal("", TextOf("lblEnd"))
        Assert.Equal("", TextOf("lblMsg"))
        ' The clicked date is also copied into the custom-date picker on the second tab.
        Assert.Equal(target, Find(Of DateTimePicker)("cdTargetDate").Value.Date)
    End Sub

    <Fact>
    Public Sub DoubleClickDayShowsTheDate()
        Dim target As Date = ThisMonth(If(Today.Day = 3, 4, 3))
        Click(DayPoint(target))

        ' The first click selects a day other than today. The double-click then shows a box whose
        ' text ends with that date.
        Assert.Equal("日付がダブルクリックされました。選択日:" & Day(target), MessageBoxText(Sub() Click(DayPoint(target), "OnMouseDoubleClick")))
    End Sub

    <Fact>
    Public Sub KeysMoveTheDate()
        ' A fixed date makes every step predictable: Dec 16 2026 is a Wednesday, and Dec 1 is a
        ' Tuesday.
        calendar.SelectedDate = New Date(2026, 12, 16) ' a Wednesday
        ' Each key starts from the previous result. Home and End go to that week's Sunday and
        ' Saturday. PageUp from the 31st gives Nov 30 because November has no 31st, and PageDown
        ' then keeps the 30th. The Ctrl+Page keys move a year.
        Dim steps = {
            Tuple.Create(Keys.Left, New Date(2026, 12, 15)),
            Tuple.Create(Keys.Right, New Date(2026, 12, 16)),
            Tuple.Create(Keys.Up, New Date(2026, 12, 9)),
            Tuple.Create(Keys.Down, New Date(2026, 12, 16)),
            Tuple.Create(Keys.Home, New Date(2026, 12, 13)),
            Tuple.Create(Keys.End, New Date(2026, 12, 19)),
            Tuple.Create(Keys.Control Or Keys.Home, New Date(2026, 12, 1)),
            Tuple.Create(Keys.Control Or Keys.End, New Date(2026, 12, 31)),
            Tuple.Create(Keys.PageUp, New Date(2026, 11, 30)),
            Tuple.Create(Keys.PageDown, New Date(2026, 12, 30)),
            Tuple.Create(Keys.Control Or Keys.PageUp, New Date(2025, 12, 30)),
            Tuple.Create(Keys.Control Or Keys.PageDown, New Date(2026, 12, 30)),
            Tuple.Create(Keys.Control Or Keys.T, Today)}
        For Each [step] In steps
            Press([step].Item1)
            ' lblStart shows that the form hears each move, not only the control.
            Assert.Equal(Day([step].Item2), TextOf("lblStart"))
        Next

        Find(Of Label)("lblMsg").Text = "msg"
        Press(Keys.Space)
        Assert.Equal("", TextOf("lblMsg"))
        Assert.Equal("[Enter]キーが押下されました。", MessageBoxText(Sub() Press(Keys.Enter)))
        ' The Ctrl+T step left the selection on today, and neither Space nor Enter moved it.
        Assert.Equal(Today, calendar.SelectedDate)
    End Sub

    <Fact>
    Public Sub PickerSetsTheDateInsideTheRangeOnly()
        ' The time of day is dropped; the calendar takes only the date part.
        Find(Of DateTimePicker)("DateTimePicker1").Value = New Date(2027, 3, 4, 15, 30, 0)
        Assert.Equal(New Date(2027, 3, 4), calendar.SelectedDate)
        Assert.Equal("2027/03/04", TextOf("lblStart"))

        ' Raising the minimum to 2027/1/1 puts June 2026 below it. The selection stays on March 4
        ' and the form shows the message.
        Find(Of DateTimePicker)("DateTimePicker2").Value = New Date(2027, 1, 1)
        Find(Of DateTimePicker)("DateTimePicker1").Value = New Date(2026, 6, 1)

        Assert.Equal(OutOfRange, TextOf("lblMsg"))
        Assert.Equal(New Date(2027, 3, 4), calendar.SelectedDate)
    End Sub

    <Fact>
    Public Sub MinAndMaxDateBoundClicksKeysAndCode()
        ' The 10th is selected before the range is narrowed to the 10th through the 20th.
        Click(DayPoint(ThisMonth(10)))
        Find(Of DateTimePicker)("DateTimePicker2").Value = ThisMonth(10)
        Find(Of DateTimePicker)("DateTimePicker3").Value = ThisMonth(20)

        ' The 9th is one day below the minimum.
        Click(DayPoint(ThisMonth(9)))
        Assert.Equal(OutOfRange, TextOf("lblMsg"))
        Click(DayPoint(ThisMonth(12)))
        Assert.Equal("", TextOf("lblMsg"))

        ' From the 12th, one Down reaches the 19th. A second Down would reach the 26th, past the
        ' 20th, so it is refused and the 19th stays.
        Press(Keys.Down)
        Press(Keys.Down)
        Assert.Equal(OutOfRange, TextOf("lblMsg"))
        Assert.Equal(ThisMonth(19), calendar.SelectedDate)

        Find(Of Label)("lblMsg").Text = ""
        ' Setting SelectedDate from code is checked too. lblMsg was cleared first, so the message
        ' can only come from rejecting the 21st.
        calendar.SelectedDate = ThisMonth(21)
        Assert.Equal(OutOfRange, TextOf("lblMsg"))
        Assert.Equal(ThisMonth(19), calendar.SelectedDate)
    End Sub

    <Fact>
    Public Sub MultiSelectReportsTheRangeWithShiftClick()
        Dim hint As Label = Find(Of Label)("Label4")
        Assert.False(hint.Visible)
        ' Selecting RadioButton2 switches to multi-select, which shows the hint label.
        Find(Of RadioButton)("RadioButton2").Checked = True
        Assert.True(hint.Visible)

        Click(DayPoint(ThisMonth(20)))
        ' xdotool acts on the real X display. It moves the pointer to the 8th's screen position
        ' and holds Shift, so the control finds Shift down, which the raised MouseEventArgs cannot
        ' carry.
        Dim screen As Point = calendar.PointToScreen(DayPoint(ThisMonth(8)))
        Xdotool("mousemove " & screen.X & " " & screen.Y & " keydown shift")
        Try
            Click(DayPoint(ThisMonth(8)))
        Finally
            Xdotool("keyup shift")
        End Try

        ' The range is reported earliest date first, even though the 20th was clicked first.
        Assert.Equal(Day(ThisMonth(8)), TextOf("lblStart"))
        Assert.Equal(Day(ThisMonth(20)), TextOf("lblEnd"))
        ' A plain click ends the range and clears lblEnd.
        Click(DayPoint(ThisMonth(20)))
        Assert.Equal("", TextOf("lblEnd"))
        Find(Of RadioButton)("RadioButton1").Checked = True
        Assert.False(hint.Visible)
    End Sub

    ''' <summary>Holds or moves as a user would, then lets the form take the X events.</summary>
    Private Shared Sub Xdotool(arguments As String)
        ' Waits for the tool to exit, then pumps messages ten times over about 200 ms so the form
        ' receives the resulting X events.
        Diagnostics.Process.Start("xdotool", arguments).WaitForExit()
        For i As Integer = 1 To 10
            Threading.Thread.Sleep(20)
            Application.DoEvents()
        Next
    End Sub

    <Fact>
    Public Sub StartOfWeekMondayPutsMondayFirst()
        Find(Of ComboBox)("cmbStartOfWeek").SelectedIndex = 1
        Dim cell As Size = DayCell(Today).Size
        ' Cell size does not depend on the week start, so today's cell size is reused. The second
        ' row always holds days of the shown month, because the 1st sits in the first row.
        Click(New Point(cell.Width \ 2, 42 + cell.Height * 3 \ 2)) ' first column, second row
        Assert.Equal(DayOfWeek.Monday, calendar.SelectedDate.DayOfWeek)

        Press(Keys.Right)
        ' Right followed by Home checks that Home also follows the Monday start.
        Press(Keys.Home)
        Assert.Equal(DayOfWeek.Monday, calendar.SelectedDate.DayOfWeek)
    End Sub

    <Fact>
    Public Sub MonthButtonsMoveTheActiveDayOnlyWhenAsked()
        ' Each point is 20 px in from a side, at half the 24 px header height.
        Dim previous As New Point(20, 12), [next] As New Point(calendar.ClientSize.Width - 20, 12)
        calendar.SelectedDate = New Date(2027, 1, 31)
        ' February 2027 has no 31st, so the day is clamped to the 28th. Going back to January
        ' keeps the 28th.
        Click([next])
        Assert.Equal("2027/02/28", TextOf("lblStart"))
        Click(previous)
        Assert.Equal("2027/01/28", TextOf("lblStart"))

        Find(Of RadioButton)("rdoMonthMoveActiveDateOff").Checked = True
        Click([next])
        ' With moving turned off, the shown month changes but the selection stays on Jan 28.
        Assert.Equal(New Date(2027, 1, 28), calendar.SelectedDate)
        Click(DayPoint(New Date(2027, 2, 15)))
        Assert.Equal("2027/02/15", TextOf("lblStart"))
        Click([next])
        ' The double-click must still count as only one more month. Clicking April 15 below works
        ' only if the view has ended on April.
        Click([next], "OnMouseDoubleClick")
        Click(DayPoint(New Date(2027, 4, 15)))
        Assert.Equal("2027/04/15", TextOf("lblStart"))
    End Sub

    <Fact>
    Public Sub TitleClickGoesToTodayOnlyWhenAsked()
        Dim title As New Point(calendar.ClientSize.Width \ 2, 12)
        calendar.SelectedDate = New Date(2020, 5, 5)
        Click(title)
        ' With the default setting, a title click jumps to today.
        Assert.Equal(Today, calendar.SelectedDate)

        Find(Of RadioButton)("rdoThisDateMoveOff").Checked = True
        calendar.SelectedDate = New Date(2020, 5, 5)
        Click(title)
        Assert.Equal(New Date(2020, 5, 5), calendar.SelectedDate)
    End Sub

    <Fact>
    Public Sub ActiveDayStyleAndColours()
        calendar.SelectedDate = ThisMonth(10)
        Dim cell As Rectangle = DayCell(ThisMonth(10))
        ' Samples one pixel inside the cell's left edge, halfway down, where the active-day border
        ' is drawn.
        Dim border As New Point(cell.X + 1, cell.Y + cell.Height \ 2)
        ShowTab("TabPage3")
        Assert.True(Find(Of GroupBox)("GroupBox7").Enabled)
        ' The default solid style enables GroupBox7 and disables GroupBox8. Index 1 in the combo
        ' swaps them.
        Assert.False(Find(Of GroupBox)("GroupBox8").Enabled)

        ' The label, the drawn border pixel and the control's style must all take the chosen
        ' colour.
        PickColor("Button1", True)
        AssertColor(Picked, Find(Of Label)("lblActiveDayStyle_BorderColor").BackColor)
        AssertColor(Picked, Pixel(border))
        AssertColor(Picked, calendar.CtrlStyle.ActiveBorder)

        Find(Of ComboBox)("cmbActiveBorderStyle").SelectedIndex = 1
        Assert.False(Find(Of GroupBox)("GroupBox7").Enabled)
        Assert.True(Find(Of GroupBox)("GroupBox8").Enabled)
        Assert.Equal(ActiveBorderStyle.Gradient, calendar.ActiveDayStyle.BorderStyle)
        PickColor("Button2", True)
        ' Cancel on Button3 leaves the gradient's end colour white.
        PickColor("Button3", False)
        AssertColor(Picked, Find(Of Label)("lblActiveDayStyle_GradationStartColor").BackColor)
        AssertColor(Color.White, Find(Of Label)("lblActiveDayStyle_GradationEndColor").BackColor)
        Dim top As Color = Pixel(cell.Location + New Size(3, 3)), bottom As Color = Pixel(New Point(cell.X + 3, cell.Bottom - 3))
        ' Picked has blue 128 and white has 255. A top pixel with less blue than the bottom pixel
        ' shows the gradient runs from the start colour at the top to the end colour at the
        ' bottom.
        Assert.True(top.B < bottom.B, top.ToString() & " should be the yellow end of the gradient, " & bottom.ToString() & " the white one")
    End Sub

    <Fact>
    Public Sub AddingTheFixedSetColoursAndListsItsDays()
        ShowTab("tabPage2")
        ' The append button adds a fixed set of six entries, and its message names the 15th.
        ClickButton("btnCustomDateAppend")

        Assert.Equal(6, GridRows())
        Assert.Equal("カスタム日付が登録されました。" & Day(ThisMonth(15)), TextOf("lblCustomDateMessage"))
        ' The entries are listed by day, which the row indexes in later tests rely on.
        Assert.Equal(New Integer() {5, 10, 15, 17, 23, 24}, calendar.CustomDate.Select(Function(c) c.TargetDate.Day))
        AssertColor(Color.Blue, CellColor(ThisMonth(5)))
        AssertColor(Color.Red, CellColor(ThisMonth(23)))
    End Sub

    <Fact>
    Public Sub RegisteringOneDateTakesItsColoursAndTooltipAndReplacesTheDay()
        ShowTab("tabPage2")
        Dim target As Date = ThisMonth(12)
        Find(Of DateTimePicker)("cdTargetDate").Value = target
        PickColor("cdBackColorBtn", True)
        ' Cancelling the text-colour dialog leaves the entry's text colour white.
        PickColor("cdForeColorBtn", False)
        Find(Of TextBox)("cdToolTip").Text = "会議"
        ClickButton("btnCdAdd")
        Find(Of TextBox)("cdToolTip").Text = "打合せ"
        ' Adding the same date a second time replaces the entry, so one entry with the second
        ' tooltip remains.
        ClickButton("btnCdAdd")

        Dim entry As CustomDate = Assert.Single(calendar.CustomDate)
        Assert.Equal(target, entry.TargetDate)
        AssertColor(Picked, entry.BackColor)
        AssertColor(Color.White, entry.ForeColor)
        Assert.Equal(1, GridRows())
        AssertColor(Picked, CellColor(target))
        ' A mouse move over the day sets the calendar's tooltip, which is then read from its
        ' non-public toolTip field.
        Raise(calendar, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, DayPoint(target).X, DayPoint(target).Y, 0))
        Dim tip = CType(GetType(MonthCalendarM).GetField("toolTip", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(calendar), ToolTip)
        Assert.Equal("打合せ", tip.GetToolTip(calendar))
    End Sub

    <Fact>
    Public Sub ViewShowsTheEntriesAndDeleteFollowsTheRows()
        ShowTab("tabPage2")
        ClickButton("btnCustomDateAppend")
        ClickButton("btnCustomDateSave")
        ClickButton("btnCustomDataDel")
        ' After save, delete-all and read, the calendar holds the entries again but the grid stays
        ' empty and btnCdDel stays disabled. Only View lists the entries.
        ClickButton("btnCustomFileRead")
        Assert.Equal(0, GridRows())
        Assert.False(Find(Of Button)("btnCdDel").Enabled)

        ClickButton("btnCustomDateView")
        Assert.Equal(6, GridRows())
        Assert.True(Find(Of Button)("btnCdDel").Enabled)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedDate()
        ShowTab("tabPage2")
        ClickButton("btnCustomDateAppend")
        Dim grid As DataGridView = Find(Of DataGridView)("dataGridView1")
        ' Row 1 is the 10th, given the day order that AddingTheFixedSetColoursAndListsItsDays
        ' checks.
        grid.CurrentCell = grid(0, 1)
        ClickButton("btnCdDel")

        Assert.Equal(5, GridRows())
        Assert.False(calendar.ContainsKey(ThisMonth(10)))
        Assert.Equal("カスタム日付データ " & Day(ThisMonth(10)) & " が削除されました...", TextOf("lblCustomDateMessage"))
        ' Once its entry is gone, the cell falls back to the calendar's own back colour.
        AssertColor(calendar.BackColor, CellColor(ThisMonth(10)))
    End Sub

    <Fact>
    Public Sub DeleteAllEmptiesTheGrid()
        ShowTab("tabPage2")
        ClickButton("btnCustomDateAppend")
        ClickButton("btnCustomDataDel")

        Assert.Equal(0, GridRows())
        Assert.Empty(calendar.CustomDate)
        Assert.False(Find(Of Button)("btnCdDel").Enabled)
        Assert.Equal("カスタム日付データすべての削除が正常に完了しました...", TextOf("lblCustomDateMessage"))
    End Sub

    <Fact>
    Public Sub SaveWritesBothFiles()
        ShowTab("tabPage2")
        File.Delete(SavedFile)
        ' Both files are deleted first so the assertions see only what this save writes.
        File.Delete(SecondFile)
        ClickButton("btnCustomDateAppend")
        ClickButton("btnCustomDateSave")

        Assert.Equal("カスタム日付設定ファイル[" & SecondFile & " の保存が完了しました...", TextOf("lblCustomDateMessage"))
        ' The root holds one child element per entry.
        Assert.Equal(6, Xml.Linq.XElement.Load(SavedFile).Elements().Count())
        Assert.Equal(File.ReadAllText(SavedFile), File.ReadAllText(SecondFile))
    End Sub

    <Fact>
    Public Sub ReadBringsTheSavedDatesBackOrShowsTheMissingFile()
        ShowTab("tabPage2")
        File.Delete(SavedFile)
        ' With no file, reading shows a box that names the file.
        Assert.Contains("CustomDate.xml", MessageBoxText(Sub() ClickButton("btnCustomFileRead")))

        ClickButton("btnCustomDateAppend")
        ClickButton("btnCustomDateSave")
        ClickButton("btnCustomDataDel")
        ClickButton("btnCustomFileRead")

        Assert.Equal("カスタム日付設定ファイル[" & SavedFile & " の読込みが完了しました...", TextOf("lblCustomDateMessage"))
        ' Each day's tooltip comes back from the file along with its date.
        Assert.Equal(New String() {"5 特別な日", "10 カスタム日付上書き", "15 誕生日", "17 カスタム日付上書き", "23 休暇", "24 休暇"},
                     calendar.CustomDate.Select(Function(c) c.TargetDate.Day & " " & c.ToolTip))
        AssertColor(Color.Red, CellColor(ThisMonth(24)))
    End Sub

    <Fact>
    Public Sub ReadAsyncBringsTheSavedDatesBack()
        ShowTab("tabPage2")
        File.Delete(SavedFile)
        Assert.Contains("CustomDate.xml", MessageBoxText(Sub() ClickButton("btnCustomFileReadAsync")))
        ' The root is never closed, so reading this file fails as XML.
        File.WriteAllText(SavedFile, "<CustomDates>")
        ' The synchronous read's message is the reference that the async read must match.
        Dim broken As String = MessageBoxText(Sub() ClickButton("btnCustomFileRead"))
        Assert.Equal(broken, MessageBoxText(Sub()
                                                ClickButton("btnCustomFileReadAsync")
                                                ' The async box appears only after the click
                                                ' returns, so open waits inside itself until the box
                                                ' has been answered. Otherwise WithDialog would
                                                ' dispose its timer before the box showed.
                                                WaitFor(Function() boxText IsNot Nothing)
                                            End Sub))

        ClickButton("btnCustomDateAppend")
        ClickButton("btnCustomDateSave")
        ClickButton("btnCustomDataDel")
        ClickButton("btnCustomFileReadAsync")
        Dim done As String = "カスタム日付設定ファイル[" & SavedFile & " の読込みが完了しました..."
        ' The async read reports completion later, so the test waits for the message rather than
        ' asserting at once.
        WaitFor(Function() TextOf("lblCustomDateMessage") = done)

        Assert.Equal(done, TextOf("lblCustomDateMessage"))
        Assert.Equal(6, calendar.CustomDate.Count)
    End Sub
End Class

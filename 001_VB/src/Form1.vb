''' <summary>
''' Demonstrates a month calendar control, with form inputs writing settings onto it and its events
''' writing results back into labels, message boxes and a grid. On load, the combo indexes are set,
''' which runs their change handlers, so the first-day-of-week setting and the border style come
''' from those handlers. Custom dates flow one way: buttons call the control's add, remove, clear,
''' read and save methods. The completion handlers then update lblCustomDateMessage and rebind
''' dataGridView1 to the control's CustomDate. Several labels serve as color swatches whose
''' BackColor both seeds the color dialogs and supplies the colors sent to the control.
''' </summary>
Public Class Form1

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '基本のサンプル
        cmbStartOfWeek.SelectedIndex = 0                                    '曜日の指定
        ' Rebuilding the date from year, month and day drops the time of day, so at 14:30 the
        ' selection is still midnight of today.
        MonthCalendarM.SelectedDate = New Date(Now.Year, Now.Month, Now.Day)    '現在の日付を指定
        lblStart.Text = MonthCalendarM.SelectedDate.ToString("yyyy/MM/dd")  '現在の日付を表示
        'アクティブ日付の境界線スタイル変更のサンプル
        cmbActiveBorderStyle.SelectedIndex = 0                              '「外周を四角形で描画」を選択
        ' These swatch colors are where the color dialogs start, so they are set to the calendar's
        ' default colors rather than left at the label defaults.
        lblActiveDayStyle_BorderColor.BackColor = Color.Blue                '「境界線の色」を青色に（デフォルト）
        lblActiveDayStyle_GradationStartColor.BackColor = Color.PowderBlue  '「グラデーションの開始色」を色パレット水色に（デフォルト）
        lblActiveDayStyle_GradationEndColor.BackColor = Color.White        '「グラデーションの終了色」を白色に（デフォルト）
    End Sub

    '日付を指定
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        MonthCalendarM.SelectedDate = DateTimePicker1.Value
    End Sub

    '許容される日付の最小値（ＭinDate）
    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        MonthCalendarM.MinDate = DateTimePicker2.Value
    End Sub

    '許容される日付の最大値（ＭaxDate）
    Private Sub DateTimePicker3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker3.ValueChanged
        MonthCalendarM.MaxDate = DateTimePicker3.Value
    End Sub

    '内で複数選択（ＭultiSelect）
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' Only RadioButton1 is wired, but CheckedChanged fires when it is both checked and
        ' unchecked. Selecting the other option therefore lands in the Else branch.
        If RadioButton1.Checked = True Then
            'しない
            MonthCalendarM.MultiSelect = WiseupSoft.Win.Control.MultiSelect.None
            ' Label4 is visible only while multi-selection is on.
            Label4.Visible = False
        Else
            'する
            MonthCalendarM.MultiSelect = WiseupSoft.Win.Control.MultiSelect.Multi
            Label4.Visible = True
        End If
    End Sub

    '曜日の指定
    Private Sub cmbStartOfWeek_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStartOfWeek.SelectedIndexChanged
        ' The cast maps the combo position straight onto the enum's numeric value, so the item
        ' order must match the enum's order; choosing index 2 sets enum value 2.
        MonthCalendarM.StartOfWeek = CType(cmbStartOfWeek.SelectedIndex, WiseupSoft.Win.Control.StartOfWeek)
    End Sub

    ' クリックされた日付を表示
    Private Sub MonthCalendarM_ClickDate(ByVal sender As System.Object, ByVal e As WiseupSoft.Win.Control.ClickDateEventArgs) Handles MonthCalendarM.ClickDate
        ' The date comes from the event arguments, not from SelectedDate.
        lblStart.Text = e.Date.ToString("yyyy/MM/dd")   'クリック日を表示
        ' This clears any out-of-range message left by MonthCalendarM_ArgumentOutOfRange.
        lblMsg.Text = Nothing
    End Sub

    'ダブルクリックされた日付を表示
    Private Sub MonthCalendarM_DoubleClickDate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthCalendarM.DoubleClickDate
        ' This reads SelectedDate because the double-click event carries only plain EventArgs.
        MessageBox.Show(String.Format("日付がダブルクリックされました。選択日:{0}", MonthCalendarM.SelectedDate.ToString("yyyy/MM/dd")))
    End Sub

    Private Sub MonthCalendarM_EnterKeyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthCalendarM.EnterKeyClick
        MessageBox.Show("[Enter]キーが押下されました。")
    End Sub

    '日付を複数選択したときの処理
    Private Sub MonthCalendarM_MultiDateSelected(ByVal sender As System.Object, ByVal e As WiseupSoft.Win.Control.DateRangeEventArgs) Handles MonthCalendarM.MultiDateSelected
        ' A range selection reports both ends in the arguments. This handler fills lblEnd, which
        ' single-date selection clears.
        lblStart.Text = e.Start.ToString("yyyy/MM/dd")  '開始日を表示
        lblEnd.Text = e.End.ToString("yyyy/MM/dd")      '終了日を表示
        ' A valid range selection clears any earlier out-of-range message.
        lblMsg.Text = Nothing
    End Sub

    '許容される日付の範囲以外が選択されようとしたときの処理
    Private Sub MonthCalendarM_ArgumentOutOfRange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthCalendarM.ArgumentOutOfRange
        ' The message persists until a click, a range selection or a selected-date change clears
        ' lblMsg.
        lblMsg.Text = "最小値から最大値以外の日付が設定されました。"
    End Sub

    'Ver2.1.0
    'カスタム日付InIファイル読込を読み込んだ時に発生するイベント
    Private Sub btnCustomFileRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomFileRead.Click
        ' In Visual Basic, a Catch clause naming an already declared local reuses that variable,
        ' so ex must be declared before the Try. Every handler in this form that catches uses the
        ' same pattern.
        Dim ex As Exception
        Try
            'カスタム日付InIファイルを読み込み
            MonthCalendarM.CustomDateFileRead()
        Catch ex
            ' Any failure from reading the file is shown to the user instead of propagating out of
            ' the click handler.
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Ver2.2.0.6中間
    'カスタム日付InIファイルを非同期で読み込み
    Private Sub btnCustomFileReadAsync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomFileReadAsync.Click
        Dim ex As Exception
        ' This Try only sees exceptions thrown before the asynchronous read call returns.
        Try
            'Ver2.2.0.6中間
            MonthCalendarM.CustomDateFileReadAsync(Me)
        Catch ex
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Ver.2.1.1
    'カスタム日付の設定を完了時に実行されるイベント
    Private Sub MonthCalendarM_CustomDateReadCompleted(ByVal sender As System.Object, ByVal e As WiseupSoft.Win.Control.CustomDateReadCompletedEventArgs) Handles MonthCalendarM.CustomDateReadCompleted
        Dim ex As Exception
        Try
            ' e.ReadFile names the file that was read.
            lblCustomDateMessage.Text = String.Format("カスタム日付設定ファイル[{0} の読込みが完了しました...", e.ReadFile)
        Catch ex
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    'カスタム日付の追加
    Private Sub btnCustomDateAppend_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles btnCustomDateAppend.Click
        Dim ex As Exception
        Dim cd As WiseupSoft.Win.Control.CustomDate
        ' Each CustomDateAdd call takes an array, so single and multiple entries use the same
        ' method.
        Try

            'カスタム日付の追加
            'day0,day1,day2,day3,あとから追加
            '2014/09 までのリリースバージョンでは同一の日の上書きはできない
            'Ver2.0.0.1では同一の日の上書きが可能
            MonthCalendarM.CustomDateAdd(New WiseupSoft.Win.Control.CustomDate() _
                                         {New WiseupSoft.Win.Control.CustomDate(New Date(Date.Now.Year, Date.Now.Month, 5), Color.Blue, Color.White, "特別な日")})
            ' Days 10 and 17 are added with an "overwrite" tooltip over dates that may already
            ' have entries. Days up to 24 exist in every month, so these dates are valid even in
            ' February.
            MonthCalendarM.CustomDateAdd(New WiseupSoft.Win.Control.CustomDate() _
                                         {New WiseupSoft.Win.Control.CustomDate(New Date(Date.Now.Year, Date.Now.Month, 23), Color.Red, Color.White, "休暇"),
                                         New WiseupSoft.Win.Control.CustomDate(New Date(Date.Now.Year, Date.Now.Month, 24), Color.Red, Color.White, "休暇"),
                                         New WiseupSoft.Win.Control.CustomDate(New Date(Date.Now.Year, Date.Now.Month, 10), Color.Red, Color.White, "カスタム日付上書き"),
                                         New WiseupSoft.Win.Control.CustomDate(New Date(Date.Now.Year, Date.Now.Month, 17), Color.Red, Color.White, "カスタム日付上書き")})
            'インスタンス生成時パラメータを指定しない場合
            cd = New WiseupSoft.Win.Control.CustomDate
            ' The parameterless constructor leaves every field to be assigned, which gives the
            ' same result as the four-argument form.
            cd.TargetDate = New Date(Date.Now.Year, Date.Now.Month, 15) '誕生日
            cd.BackColor = Color.Blue
            cd.ForeColor = Color.White
            cd.ToolTip = "誕生日"
            MonthCalendarM.CustomDateAdd(New WiseupSoft.Win.Control.CustomDate() {cd})
        Catch ex
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnCdAdd_Click(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) _
                           Handles btnCdAdd.Click
        Dim ex As Exception
        Try
            ' The colors come from the swatch labels' BackColor, which the color buttons below
            ' set. The date comes from cdTargetDate, which follows the calendar selection.
            MonthCalendarM.CustomDateAdd(New WiseupSoft.Win.Control.CustomDate() _
                                         {New WiseupSoft.Win.Control.CustomDate(cdTargetDate.Value, _
                                                                                cdBackColor.BackColor, _
                                                                                cdForeColor.BackColor, _
                                                                                cdToolTip.Text)})
        Catch ex
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cdBackColorBtn_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles cdBackColorBtn.Click
        Dim ex As Exception
        Try
            'カラーダイアログのインスタンスを生成
            Using dialog As New ColorDialog
                'はじめから選択されている色を設定
                dialog.Color = cdBackColor.BackColor

                'ダイアログボックスの表示
                If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The swatch changes only when the dialog returns OK, so Cancel keeps the
                    ' previous color.
                    cdBackColor.BackColor = dialog.Color
                End If
            End Using
        Catch ex
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cdForeColorBtn_Click(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
                                           Handles cdForeColorBtn.Click
        Dim ex As Exception
        Try
            'カラーダイアログのインスタンスを生成
            Using dialog As New ColorDialog
                'はじめから選択されている色を設定
                dialog.Color = cdForeColor.BackColor

                'ダイアログボックスの表示
                If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' This is the foreground swatch that btnCdAdd_Click passes as the entry's text
                    ' color.
                    cdForeColor.BackColor = dialog.Color
                End If
            End Using
        Catch ex
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    'Ver.2.1.3
    'カスタム日付の追加を完了時に実行されるイベント
    Private Sub MonthCalendarM_CustomDateAddCompleted(ByVal sender As System.Object, ByVal e As WiseupSoft.Win.Control.CustomDateAddEventArgs) Handles MonthCalendarM.CustomDateAddCompleted
        Dim ex As Exception
        Try
            ' e.Value is the entry that was added, and its TargetDate identifies which day was
            ' registered.
            lblCustomDateMessage.Text = String.Format("カスタム日付が登録されました。{0}", e.Value.TargetDate.ToString("yyyy/MM/dd"))
            ' Calling the view handler directly rebinds the grid so the new entry appears without
            ' a separate click.
            btnCustomDateView_Click(sender, EventArgs.Empty)
        Catch ex
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Ver.2.1.4
    Private Sub btnCustomDateSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomDateSave.Click
        Dim ex As Exception
        Try
            ' If this first save throws, the Catch runs and the second save is skipped.
            MonthCalendarM.CustomDateFileSave()
            MonthCalendarM.CustomDateFileSave("カスタム日付設定ファイル(CustomDate.xml)のパス")
        Catch ex
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MonthCalendarM_CustomDateSaveCompleted(ByVal sender As System.Object, ByVal e As WiseupSoft.Win.Control.CustomDateSaveCompletedEventArgs) Handles MonthCalendarM.CustomDateSaveCompleted
        Dim ex As Exception
        Try
            ' e.SaveFile names the file that was written.
            lblCustomDateMessage.Text = String.Format("カスタム日付設定ファイル[{0} の保存が完了しました...", e.SaveFile)
            btnCustomDateView_Click(sender, EventArgs.Empty)
        Catch ex
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    'Ver.2.1.3
    Private Sub btnCustomDateView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomDateView.Click
        Dim ex As Exception
        Try
            ' The grid binds straight to the control's collection. Grid rows mirror the entries
            ' only as of the last rebind, which is why the completion handlers call this method.
            dataGridView1.DataSource = MonthCalendarM.CustomDate
        Catch ex
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MonthCalendarM_SelectedDateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthCalendarM.SelectedDateChanged
        lblStart.Text = MonthCalendarM.SelectedDate.ToString("yyyy/MM/dd")   '選択した日を表示
        ' Keeping cdTargetDate in step means btnCdAdd_Click adds the entry for the day currently
        ' selected on the calendar.
        cdTargetDate.Value = MonthCalendarM.SelectedDate
        ' A single selected date replaces any range, so the range end is cleared.
        lblEnd.Text = Nothing
        lblMsg.Text = Nothing
    End Sub

    Private Sub btnCustomDataDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomDataDel.Click
        Dim ex As Exception
        Try
            'カスタム日付データすべての削除
            MonthCalendarM.CustomDateClear()

        Catch ex
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnCdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCdDel.Click
        Dim ex As Exception
        Try
            Dim d As Date
            'カスタム日付データ削除
            d = CDate(dataGridView1.SelectedCells(0).Value)
            ' The ContainsKey check means a date with no entry is passed over without calling
            ' CustomDateRemove.
            If MonthCalendarM.ContainsKey(d) Then
                MonthCalendarM.CustomDateRemove(d)
            End If

        Catch ex
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MonthCalendarM_CustomDateRemoveCompleted(ByVal sender As System.Object, ByVal e As WiseupSoft.Win.Control.CustomDateRemoveEventArgs) Handles MonthCalendarM.CustomDateRemoveCompleted
        ' e.Value is the removed date, formatted the same way as the other labels.
        lblCustomDateMessage.Text = String.Format("カスタム日付データ {0} が削除されました...", e.Value.ToString("yyyy/MM/dd"))
        btnCustomDateView_Click(sender, EventArgs.Empty)
    End Sub

    Private Sub MonthCalendarM_CustomDateClearCompleted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthCalendarM.CustomDateClearCompleted
        lblCustomDateMessage.Text = "カスタム日付データすべての削除が正常に完了しました..."
        btnCustomDateView_Click(sender, EventArgs.Empty)
    End Sub

    Private Sub dataGridView1_DataSourceChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dataGridView1.DataSourceChanged
        ' The delete button is usable only when the newly bound source has at least one row, so
        ' deleting from an empty grid is blocked at the UI.
        If dataGridView1.Rows.Count > 0 Then
            btnCdDel.Enabled = True
        Else
            btnCdDel.Enabled = False
        End If
    End Sub

    Private Sub cmbActiveBorderStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbActiveBorderStyle.SelectedIndexChanged
        ' Index 0 selects the rectangle border and any other index selects the gradient. Only the
        ' group box holding the matching color pickers is enabled.
        If cmbActiveBorderStyle.SelectedIndex = 0 Then
            '外周を四角形で描画します
            MonthCalendarM.ActiveDayStyle.BorderStyle = WiseupSoft.Win.Control.ActiveBorderStyle.DrawRectangle
            GroupBox7.Enabled = True
            GroupBox8.Enabled = False
        Else
            'グラデーションで描画します
            MonthCalendarM.ActiveDayStyle.BorderStyle = WiseupSoft.Win.Control.ActiveBorderStyle.Gradient
            GroupBox7.Enabled = False
            GroupBox8.Enabled = True
        End If
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ex As Exception
        Try
            'カラーダイアログのインスタンスを生成
            Using dialog As New ColorDialog
                'はじめから選択されている色を設定
                dialog.Color = lblActiveDayStyle_BorderColor.BackColor

                'ダイアログボックスの表示
                If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The chosen color goes to three places at once: the swatch, the control-wide
                    ' active border color and the active-day border color.
                    lblActiveDayStyle_BorderColor.BackColor = dialog.Color
                    MonthCalendarM.CtrlStyle.ActiveBorder = dialog.Color
                    MonthCalendarM.ActiveDayStyle.BorderColor = dialog.Color
                End If
            End Using
        Catch ex
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'グラデーションの開始色
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ex As Exception
        Try
            'カラーダイアログのインスタンスを生成
            Using dialog As New ColorDialog
                'はじめから選択されている色を設定
                dialog.Color = lblActiveDayStyle_GradationStartColor.BackColor

                'ダイアログボックスの表示
                If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The start color affects the calendar only when the gradient border style is
                    ' selected, which is also the only time GroupBox8 is enabled.
                    lblActiveDayStyle_GradationStartColor.BackColor = dialog.Color
                    MonthCalendarM.ActiveDayStyle.GradationStartColor = dialog.Color
                End If
            End Using
        Catch ex
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'グラデーションの終了色
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ex As Exception
        Try
            'カラーダイアログのインスタンスを生成
            Using dialog As New ColorDialog
                'はじめから選択されている色を設定
                dialog.Color = lblActiveDayStyle_GradationEndColor.BackColor

                'ダイアログボックスの表示
                If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    lblActiveDayStyle_GradationEndColor.BackColor = dialog.Color
                    ' Together with GradationStartColor, this sets both ends of the active-day
                    ' gradient.
                    MonthCalendarM.ActiveDayStyle.GradationEndColor = dialog.Color
                End If
            End Using
        Catch ex
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '表示年月押下時に現在日付に移動するかどうか。
    Private Sub rdoThisDateMove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoThisDateMoveOff.CheckedChanged, rdoThisDateMoveOn.CheckedChanged
        ' Both radio buttons share this handler, so one switch fires it twice. Each call reads
        ' rdoThisDateMoveOn, so both calls write the same value.
        If rdoThisDateMoveOn.Checked Then
            MonthCalendarM.ThisDateMove = True
        Else
            MonthCalendarM.ThisDateMove = False
        End If
    End Sub

    '[前月]および[次月]ボタンを押した場合に、アクティブ日付を選択するかどうか。<br/>
    'デフォルト値は、True（選択する)
    Private Sub rdoMonthMoveActiveDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoMonthMoveActiveDateOff.CheckedChanged, rdoMonthMoveActiveDateOn.CheckedChanged
        ' As with the handler above, the result depends only on whether the On button is checked,
        ' so the duplicate event calls agree.
        If rdoMonthMoveActiveDateOn.Checked Then
            MonthCalendarM.MonthMoveActiveDate = True
        Else
            MonthCalendarM.MonthMoveActiveDate = False
        End If
    End Sub
End Class

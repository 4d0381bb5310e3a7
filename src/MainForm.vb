' Turns today's date into a four-digit prediction each time the start button is clicked.
' startbtn_Click moves the date forward to a weekday target, combines its parts with the click
' count i into one number, shows four of its digits in keta1 to keta4, stores them in waku, and
' rewrites the whole list in yosouDisplay under a heading chosen from today's date. i and waku
' carry state between clicks. After the fifth click the start button is disabled, and
' resetbtn_Click sets i back to 0 and enables it again.
Option Strict On
Option Explicit On

Public Class MainForm
    ''' <summary>
    ''' Number of frames shown so far, from 0 to 5. It is both the multiplier in the formula and the
    ''' index into waku, and only resetbtn_Click sets it back to 0.
    ''' </summary>
    Dim i As Integer = 0      '枠識別用変数
    Dim daygetflg As Integer = 0
    ''' <summary>
    ''' Indices 1 to i hold each frame's four digits and index 0 is never used. Entries are not
    ''' cleared on reset, because each index is rewritten by the click that first shows it again.
    ''' </summary>
    Dim waku(5) As String

    Private _weekdayName As Object

    ''' <summary>
    ''' The mydate index plays no part; the getter and setter share one backing field.
    ''' </summary>
    Private Property WeekdayName(mydate As Date) As Object
        Get
            Return _weekdayName
        End Get
        Set(value As Object)
            _weekdayName = value
        End Set
    End Property


    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 終了ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' スタートボタンを押すと結果を表示する仕組み。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub startbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startbtn.Click
        Dim todayDate As Date = Date.Today   '今日の日付を取得
        Dim year As Integer                 'Date構造体今日の年取得用
        Dim month As Integer               'Date構造体の月取得用
        Dim day As Integer                 'Date構造体の日取得用
        Dim dayOfYear As Integer          '今日が年数の何日目かを返す
        Dim x As Integer                 'Yosou関数計算用変数
        Dim yobi As Integer
        Dim Yosou As String
        Dim Calcul As Integer
        Dim display(8) As String
        display(8) = ""   '最後の行が Nothing だと Mono の TextBox.Lines が例外を出すため、空行にする
        Dim newday As Date = todayDate

        '日付が１２月３１日又は１月1日,２日の場合、連休明けの1月４日を表示。何故かと言うと取れるからである。
        With newday 'Date構造体

            year = .Year
            month = .Month
            day = .Day

            daygetflg = 1   '曜日取得

            ' Dec 31 and Jan 1 to 3 each move newday to Jan 4 (31+4, 1+3, 2+2, 3+1). The year,
            ' month and day read here are overwritten from newday after the weekday step, so only
            ' the change to newday matters.
            Select Case month
                Case 12 'もし１２月３１日に押されたら予想は　１月4日に
                    If day = 31 Then
                        newday = todayDate.AddDays(4)
                        year = .Year
                        month = .Month
                        day = .Day
                    End If

                Case 1 'もし１月の１日だったら
                    '1月1日の場合

                    Select Case day
                        Case 1

                            newday = todayDate.AddDays(3)
                            year = .Year
                            month = .Month
                            day = .Day
                        Case 2
                            newday = todayDate.AddDays(2)
                            year = .Year
                            month = .Month
                            day = .Day
                        Case 3
                            newday = todayDate.AddDays(1)
                            year = .Year
                            month = .Month
                            day = .Day

                    End Select

            End Select

        ' i goes up on every click, not only on a repeat within one day, so frames for the same
        ' date differ by the factor i squared below.
        i += 1  '実際の枠数のため、同じ日に２回表示されたら枠数を１つ繰り上げて表示する

        '曜日の取得で土、日、月
            Select Case Weekday(newday, FirstDayOfWeek.Sunday)
                Case 2  '月曜日が来たら
                    yobi = 2
                Case 3 '火曜日が来たら
                    yobi = 3
                Case 4 '水曜日が来たら
                    yobi = 4
                Case 5 '木曜日が来たら
                    yobi = 5
                Case 6 '金曜日が来たら
                    yobi = 6
                ' Weekday with Sunday first gives 1 for Sunday and 7 for Saturday. Both weekend
                ' days are pushed to the Monday and take yobi 2, so yobi is always newday's
                ' weekday number, 2 to 6.
                Case 7 '土曜日が来たら
                    newday = newday.AddDays(2)
                    yobi = 2
                Case 1  '日曜日なら
                    newday = newday.AddDays(1)
                    yobi = 2
            End Select
            year = newday.Year  'Date構造体今日の年取得用
            month = newday.Month      'Date構造体の月取得用
            day = newday.Day               'Date構造体の日取得用
            dayOfYear = newday.DayOfYear '今日が年数の何日目かを返す

            '予想数値の作成      '年、'月、'日、'今日が'年の'何日目、'枠数、'曜日 をに乗算しそれに・・・
            x = year + month + day + dayOfYear * yobi
            ' Calcul equals 7*x*i*i. For example, Monday 8 Jan 2024 gives dayOfYear 8 and yobi 2,
            ' so x = 2024+1+8+8*2 = 2049; the first click gives Calcul = 2049*7 = 14343 and the
            ' second gives 2049*28 = 57372.
            Calcul = x * i * (i * 7)

            Yosou = CStr(Calcul)
            ' Mid counts from the left, so the boxes show characters 4, 3, 2 and 1 of Calcul,
            ' which are its first four digits reversed. 14343 shows 4, 3, 4, 1 and waku gets 4341;
            ' digits past the fourth are dropped.
            keta1.Text = Mid(Yosou, 4, 1) 'yosou変数に代入された文字列を右から１つずつ表示する
            keta2.Text = Mid(Yosou, 3, 1)
            keta3.Text = Mid(Yosou, 2, 1)
            keta4.Text = Mid(Yosou, 1, 1)

            '配列格納
            waku(i) = keta1.Text + keta2.Text + keta3.Text + keta4.Text '数字を文字に連結する。

            '曜日ごとに表示を変える。

            With todayDate
                ' The heading depends on today, not on newday: a Saturday or Sunday click
                ' announces Monday's prediction, and a weekday click announces today's.
                Select Case Weekday(todayDate)  '曜日を取得できた場合！

                    Case 7 '土


                        display(0) = "＜月曜日のナンバーズ４予想＞"

                    Case 1 '日

                        display(0) = "＜月曜日のナンバーズ４予想＞"



                    Case 2 '月

                        display(0) = "＜本日のナンバーズ４予想＞" '月曜日は本日の予想を表示

                    Case 3 '火

                        display(0) = "＜本日のナンバーズ４予想＞"

                    Case 4 '水

                        display(0) = "＜本日のナンバーズ４予想＞"

                    Case 5 '木

                        display(0) = "＜本日のナンバーズ４予想＞"

                    Case 6 '金

                        display(0) = "＜本日のナンバーズ４予想＞"



                End Select

                ' Dec 31 and Jan 1 to 3 replace the weekday heading with the Jan 4 heading,
                ' matching the date shift above.
                Select Case .Month
                    Case 12
                        If .Day = 31 Then
                            display(0) = "＜１月４日ナンバーズ４予想＞"

                        End If
                    Case 1
                        Select Case .Day
                            Case 1
                                display(0) = "＜１月４日ナンバーズ４予想＞"

                            Case 2
                                display(0) = "＜１月４日ナンバーズ４予想＞"

                            Case 3
                                display(0) = "＜１月４日ナンバーズ４予想＞"

                        End Select
                End Select
                ' When Jan 4 falls on a weekend, newday has moved on to the Monday, and so does the heading.
                If display(0) = "＜１月４日ナンバーズ４予想＞" And newday.Day <> 4 Then
                    display(0) = "＜月曜日のナンバーズ４予想＞"
                End If


            End With


            Select Case i
                Case 1
                    display(1) = "１  枠  " + waku(1)
                    yosouDisplay.Lines = display

                Case 2
                    display(1) = "１  枠  " + waku(1)
                    yosouDisplay.Lines = display

                    display(2) = "２  枠  " + waku(2)

                    yosouDisplay.Lines = display

                Case 3
                    display(1) = "１  枠  " + waku(1)
                    yosouDisplay.Lines = display

                    display(2) = "２  枠  " + waku(2)
                    yosouDisplay.Lines = display

                    display(3) = "３  枠  " + waku(3)
                    yosouDisplay.Lines = display

                Case 4
                    display(1) = "１  枠  " + waku(1)
                    yosouDisplay.Lines = display

                    display(2) = "２  枠  " + waku(2)
                    yosouDisplay.Lines = display

                    display(3) = "３  枠  " + waku(3)

                    yosouDisplay.Lines = display

                    display(4) = "４  枠  " + waku(4)
                    yosouDisplay.Lines = display

                Case 5
                    display(1) = "１  枠  " + waku(1)
                    yosouDisplay.Lines = display

                    display(2) = "２  枠  " + waku(2)
                    yosouDisplay.Lines = display

                    display(3) = "３  枠  " + waku(3)
                    yosouDisplay.Lines = display

                    display(4) = "４  枠  " + waku(4)
                    yosouDisplay.Lines = display

                    display(5) = "５  枠  " + waku(5)
                    yosouDisplay.Lines = display

            End Select

            ' Disabling after the fifth click keeps i from reaching 6, which would index past
            ' waku's last slot and match none of the cases above.
            If i > 4 Then
                startbtn.Enabled() = False
            End If

            End With

            Try


            Catch ex As Exception

            End Try

    End Sub

    Private Sub ToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click


    End Sub

    Private Sub keta1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles keta1.TextChanged

    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub
    ''' <summary>
    ''' リセットボタンを押すと初期状態に戻る
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub resetbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles resetbtn.Click
        startbtn.Enabled() = True
        ' Moves focus forward to the next tab-stop control, wrapping round if needed.
        Call SelectNextControl(ActiveControl, True, True, True, True)

        keta1.Clear()
        keta2.Clear()
        keta3.Clear()
        keta4.Clear()
        yosouDisplay.Clear()
        ' With i back at 0, the next click starts again from frame 1.
        i = 0
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' フォームのリサイズボタンを外すため、この形式で呼ぶ。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load  'リサイズボタンの除去

        ' FixedSingle keeps the user from resizing the window by dragging its border.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub SplitContainer1_Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub バージョンToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョンToolStripMenuItem1.Click

        Dim verForm As New VersionForm
        verForm.ShowDialog() '別フォームとして呼ぶ
        ' ShowDialog returns only when the dialog closes, and a form shown this way is not
        ' disposed when it closes, so it is disposed here.
        verForm.Dispose()
        ' The border style is set to FixedSingle again after the dialog returns, as on load.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        Exit Sub 'このSubルーチンを抜ける

    End Sub

    Private Sub SplitContainer1_Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub yosouDisplay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yosouDisplay.TextChanged

    End Sub

    Private Sub keta2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles keta2.TextChanged

    End Sub

    Private Sub keta3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles keta3.TextChanged

    End Sub

    ''' <summary>
    ''' End stops the program at once, without raising the form's closing events.
    ''' </summary>
    Private Sub 終了XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了XToolStripMenuItem.Click
        End
    End Sub
End Class

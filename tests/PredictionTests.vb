''' <summary>
''' スタートとリセットのテスト。日付は faketime で決める (README のテストコマンド)。
''' </summary>
Public Class PredictionTests

    ''' <summary>
    ''' Sets FAKETIME for the whole process before MainForm is built and shown, so every later form
    ''' in the run keeps that day at 10:00 until it is set again.
    ''' </summary>
    Private Shared Function ShowForm(ByVal today As String) As MainForm
        Environment.SetEnvironmentVariable("FAKETIME", "@" + today + " 10:00:00")
        Dim form As New MainForm
        form.Show()
        Return form
    End Function

    Private Shared Function Find(ByVal form As MainForm, ByVal name As String) As Control
        ' Searches nested controls too and takes the first match; a name with no match makes
        ' indexing the empty array throw.
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Shared Sub Click(ByVal form As MainForm, ByVal name As String, Optional ByVal times As Integer = 1)
        For n As Integer = 1 To times
            ' Each click is a separate PerformClick, so a test can count how many start clicks the
            ' form accepts.
            CType(Find(form, name), Button).PerformClick()
        Next
    End Sub

    Private Shared Function Digits(ByVal form As MainForm) As String
        ' Joins the four digit labels with spaces; when all four are empty, the result is three
        ' spaces.
        Return String.Join(" ", From name In {"keta1", "keta2", "keta3", "keta4"} Select Find(form, name).Text)
    End Function

    Private Shared Function Lines(ByVal form As MainForm) As String()
        Return CType(Find(form, "yosouDisplay"), TextBox).Lines
    End Function

    <Fact>
    Public Sub StartShowsTodaysDigitsAndListsEachSlot()
        Using form As MainForm = ShowForm("2011-03-01")
            Click(form, "startbtn")
            Assert.Equal("6 3 5 1", Digits(form))
            Assert.Equal({"＜本日のナンバーズ４予想＞", "１  枠  6351"}, Lines(form).Take(2))
            Click(form, "startbtn")
            Assert.Equal("6 4 1 6", Digits(form))
            ' The second click gives a different number and appends slot 2, which is followed by
            ' an empty line.
            Assert.Equal({"＜本日のナンバーズ４予想＞", "１  枠  6351", "２  枠  6416", ""}, Lines(form).Take(4))
        End Using
    End Sub

    <Fact>
    Public Sub StartMovesWeekendsAndYearEndAndStopsAfterFiveClicks()
        ' 2011-03-05 is a Saturday, so the heading names Monday and the digits differ from the
        ' Tuesday case.
        Using saturday As MainForm = ShowForm("2011-03-05")
            Click(saturday, "startbtn")
            Assert.Equal("7 0 5 1", Digits(saturday))
            Assert.Equal("＜月曜日のナンバーズ４予想＞", Lines(saturday)(0))
        End Using
        Using newYearsEve As MainForm = ShowForm("2011-12-31")
            Click(newYearsEve, "startbtn")
            Assert.Equal("3 2 4 1", Digits(newYearsEve))
            ' From 2011-12-31 the heading jumps past the new-year days to January 4th.
            Assert.Equal("＜１月４日ナンバーズ４予想＞", Lines(newYearsEve)(0))
            ' One click plus three more makes four, and start stays enabled; the fifth click
            ' disables it.
            Click(newYearsEve, "startbtn", 3)
            Assert.True(Find(newYearsEve, "startbtn").Enabled)
            Click(newYearsEve, "startbtn")
            Assert.False(Find(newYearsEve, "startbtn").Enabled)
        End Using
        ' In 2015, January 4th is a Sunday, so the prediction moves on again and the heading names
        ' Monday.
        Using janFourthOnSunday As MainForm = ShowForm("2014-12-31")
            Click(janFourthOnSunday, "startbtn")
            Assert.Equal("1 2 4 1", Digits(janFourthOnSunday))
            Assert.Equal("＜月曜日のナンバーズ４予想＞", Lines(janFourthOnSunday)(0))
        End Using
    End Sub

    <Fact>
    Public Sub ResetClearsEverythingAndStartsAgainAtSlotOne()
        Using form As MainForm = ShowForm("2011-03-01")
            Click(form, "startbtn", 5)
            Click(form, "resetbtn")
            ' Reset empties each digit label, so Digits gives only the separators.
            Assert.Equal("   ", Digits(form))
            Assert.Equal("", Find(form, "yosouDisplay").Text)
            Assert.True(Find(form, "startbtn").Enabled)
            Click(form, "startbtn")
            Assert.Equal("6 3 5 1", Digits(form))
            Assert.Equal("１  枠  6351", Lines(form)(1))
        End Using
    End Sub
End Class

''' <summary>
''' 起動、ヘルプ > バージョン(&amp;A)、ファイル > 終了(&amp;X) のテスト。
''' </summary>
Public Class ProgramTests

    Private Shared Function StartMono(ByVal path As String) As Process
        ' Quotes the path so spaces in it survive, and runs mono directly rather than through the
        ' shell.
        Return Process.Start(New ProcessStartInfo("mono", """" + path + """") With {.UseShellExecute = False})
    End Function

    <Fact>
    Public Sub StartOpensTheProgramAndItStaysUp()
        Using program As Process = StartMono(GetType(MainForm).Assembly.Location)
            ' Passing means the program is still running after 5 seconds; it is killed then so no
            ' process is left behind.
            Dim ended As Boolean = program.WaitForExit(5000)
            If Not ended Then program.Kill()
            Assert.False(ended)
        End Using
    End Sub

    <Fact>
    Public Sub VersionMenuShowsVersionFormModallyAndOkClosesIt()
        Using form As New MainForm
            form.Show()
            Dim shown As VersionForm = Nothing
            Dim modal As Boolean
            Dim versionText As String = Nothing
            Dim ticks As Integer = 0
            ' A modal dialog blocks the menu click below in its own message loop, and this Windows
            ' Forms timer ticks inside that loop, so the handler can inspect the dialog and press
            ' OK.
            Using timer As New Timer With {.Interval = 200}
                AddHandler timer.Tick,
                    Sub()
                        ticks += 1
                        shown = Application.OpenForms.OfType(Of VersionForm)().Single()
                        ' A second tick means OK left the dialog open; disposing it ends the
                        ' blocked click so the asserts fail instead of hanging.
                        If ticks > 1 Then shown.Dispose() : Return 'OK で閉じなかった
                        modal = shown.Modal
                        versionText = shown.Controls.Find("versionLabel", True)(0).Text
                        CType(shown.Controls.Find("okbtn", True)(0), Button).PerformClick()
                    End Sub
                timer.Start()
                CType(form.MainMenuStrip.Items("バージョンToolStripMenuItem"), ToolStripMenuItem).DropDownItems("バージョンToolStripMenuItem1").PerformClick()
            End Using
            ' Exactly one tick shows that OK closed the dialog on the first try.
            Assert.Equal(1, ticks)
            Assert.True(modal)
            Assert.Contains(GetType(MainForm).Assembly.GetName().Version.ToString(), versionText)
            Assert.Empty(Application.OpenForms.OfType(Of VersionForm)())
            Assert.True(shown.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub FileExitEndsTheProcessWithCodeZero()
        ' Runs this test assembly as its own program, so ExitChild.Main drives the exit menu in a
        ' separate process.
        Using child As Process = StartMono(GetType(ProgramTests).Assembly.Location)
            ' Exit code 0 can only come from the exit menu item ending the process, because Main
            ' itself returns 1.
            Assert.True(child.WaitForExit(30000))
            Assert.Equal(0, child.ExitCode)
        End Using
    End Sub
End Class

''' <summary>
''' FileExitEndsTheProcessWithCodeZero の子プロセス。終了(&amp;X) が End で終わらなければ 1 を返す。
''' </summary>
Module ExitChild
    Function Main() As Integer
        Dim form As New MainForm
        form.Show()
        ' If the exit item ends the process, the Return below never runs.
        CType(form.MainMenuStrip.Items("ToolStripMenuItem1"), ToolStripMenuItem).DropDownItems("終了XToolStripMenuItem").PerformClick()
        Return 1
    End Function
End Module

''' <summary>
''' Fills two labels with the product name and version from My.Application.Info when the form loads,
''' and closes the form when the OK button is clicked.
''' </summary>
Public Class VersionForm

    ''' <summary>
    ''' プログラム名とバージョンをアセンブリから読んで表示する。
    ''' </summary>
    Private Sub VersionForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        productLabel.Text = My.Application.Info.ProductName
        versionLabel.Text = "バージョン " + My.Application.Info.Version.ToString()
    End Sub

    ''' <summary>
    ''' OKボタンを押すと閉じる。
    ''' </summary>
    Private Sub okbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbtn.Click
        Me.Close()
    End Sub
End Class

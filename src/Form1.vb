''' <summary>
''' Handles the two buttons. findpic checks the typed address with isurl, downloads the page HTML
''' and passes it to geturl. Only when that finds a picture does Button1 open PicView, or Button2
''' ask for a folder and report how many pictures download saved.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' 检查地址，读取页面并找出图片地址
    ''' </summary>
    Private Function findpic() As Boolean
        If Not isurl(TextBox1.Text) Then
            MsgBox("这不是腾讯动漫的页面地址")
            Return False
        End If
        Try
            If geturl(New System.Net.WebClient().DownloadString(TextBox1.Text)) Then Return True
            MsgBox("没有找到图片")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return False
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If findpic() Then PicView.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' AndAlso keeps the folder dialog closed when findpic has already failed and shown its
        ' message.
        If findpic() AndAlso FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MsgBox("已保存 " & download(FolderBrowserDialog1.SelectedPath) & " 张图片")
        End If
    End Sub

End Class

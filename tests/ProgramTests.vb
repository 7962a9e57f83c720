''' <summary>
''' Checks each step against fixed inputs. isurl and geturl are tested on plain strings, and PicView
''' on the shared mode and url values. download is tested through the stub listener acting as an
''' HTTP proxy, so comic and picture addresses resolve to files on disk.
''' </summary>
Public Class ProgramTests

    <Fact>
    Public Sub isurl_takes_only_comic_pages()
        Assert.True(isurl("http://comic.qq.com/a/20260101/000001.htm"))
        ' A comic.qq.com address without .htm is refused, as is a .htm page on another host.
        Assert.False(isurl("http://comic.qq.com/a/20260101/000001"))
        Assert.False(isurl("http://news.qq.com/a/20260101/000001.htm"))
    End Sub

    <Fact>
    Public Sub geturl_finds_the_picture_address_and_mode()
        Assert.True(geturl("<p><img src=""http://pic.qq.com/c/7/01.jpg""></p>"))
        ' When the first picture is named 01.jpg, mode is 1 and url keeps only the folder before
        ' the file name.
        Assert.Equal(1US, mode)
        Assert.Equal("http://pic.qq.com/c/7/", url)
        ' A size folder such as 4000x7000 wins even though a later picture ends in 01.jpg; mode 2
        ' keeps the whole address.
        Assert.True(geturl("<img src=""http://pic.qq.com/c/4000x7000/8.jpg""><img src=""http://pic.qq.com/c/9/01.jpg"">"))
        Assert.Equal(2US, mode)
        Assert.Equal("http://pic.qq.com/c/4000x7000/8.jpg", url)
        Assert.False(geturl("<p>no picture</p>"))
    End Sub

    <Fact>
    Public Sub preview_loads_the_picture_of_each_mode()
        Dim forms = Global.腾讯图片下载器.My.Forms
        ' Setting the shared mode and url directly stands in for a geturl call.
        mode = 1
        url = "http://pic.qq.com/c/7/"
        forms.PicView.Show()
        Windows.Forms.Application.DoEvents()
        Assert.False(forms.Form1.Enabled)
        Assert.Equal("http://pic.qq.com/c/7/01.jpg", forms.PicView.PictureBox1.ImageLocation)
        forms.PicView.Close()
        mode = 2
        url = "http://pic.qq.com/c/4000x7000/8.jpg"
        forms.PicView.Show()
        Windows.Forms.Application.DoEvents()
        ' In mode 2 the preview swaps the 4000x7000 size folder for 1800x1900.
        Assert.Equal("http://pic.qq.com/c/1800x1900/8.jpg", forms.PicView.PictureBox1.ImageLocation)
        forms.PicView.Close()
    End Sub

    <Fact>
    Public Sub download_saves_the_pictures_of_each_mode()
        Dim site As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/site/")
        Dim server As New Threading.Thread(Sub() comicsite.Site.Main({site, "18081"}))
        server.IsBackground = True
        server.Start()
        ' Gives the listener thread time to start before the first request.
        Threading.Thread.Sleep(1000)
        ' Sends WebClient requests to the stub, which serves files under the site folder.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:18081")
        ' Each entry holds the page number, the picture folder under pic.qq.com and the expected
        ' file names.
        For Each page In {({"1", "comic/1/", "01.jpg 02.jpg 03.jpg"}), ({"2", "comic/4000x7000/", "2.jpg"})}
            Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
            Assert.True(geturl(New Net.WebClient().DownloadString("http://comic.qq.com/a/20260101/" & page(0) & ".htm")))
            Dim names() As String = Split(page(2))
            Assert.Equal(names.Length, download(folder))
            ' The sorted file names must match exactly, so extra files also fail.
            Assert.Equal(names, IO.Directory.GetFiles(folder).Select(AddressOf IO.Path.GetFileName).OrderBy(Function(n) n))
            For Each name In names
                Assert.Equal(IO.File.ReadAllBytes(site & "pic.qq.com/" & page(1) & name), IO.File.ReadAllBytes(IO.Path.Combine(folder, name)))
            Next
        Next
    End Sub

End Class

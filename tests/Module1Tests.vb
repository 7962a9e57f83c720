Public Class Module1Tests

    <Fact>
    Public Sub isurl_takes_only_comic_pages()
        Assert.True(isurl("http://comic.qq.com/a/20260101/000001.htm"))
        Assert.False(isurl("http://comic.qq.com/a/20260101/000001"))
        Assert.False(isurl("http://news.qq.com/a/20260101/000001.htm"))
    End Sub

    <Fact>
    Public Sub geturl_finds_the_picture_address_and_mode()
        Assert.True(geturl("<p><img src=""http://pic.qq.com/c/7/01.jpg""></p>"))
        Assert.Equal(1US, wmodle)
        Assert.Equal("http://pic.qq.com/c/7/", url)
        Assert.True(geturl("<img src=""http://pic.qq.com/c/4000x7000/8.jpg""><img src=""http://pic.qq.com/c/9/01.jpg"">"))
        Assert.Equal(2US, wmodle)
        Assert.Equal("http://pic.qq.com/c/4000x7000/8.jpg", url)
        Assert.False(geturl("<p>no picture</p>"))
    End Sub

End Class

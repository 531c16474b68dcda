Imports PhotAlba

Public Class ExifTests
    ''' <summary>
    ''' Mono's libgdiplus hands no EXIF tags to a picture read from a stream, as the program reads
    ''' them; where it does, the tags and the EXIF thumbnail are expected.
    ''' </summary>
    Private Shared Function StreamGivesExif(path As String) As Boolean
        Using fs As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
            Return Image.FromStream(fs).PropertyItems.Length > 0
        End Using
    End Function

    <Fact>
    Sub RightPressShowsTheExifLinesOrNoExifAndTheSize()
        Dim folder As String = Gui.NewFolder()
        Dim tagged As String = IO.Path.Combine(folder, "a.jpg")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "exif.jpg"), tagged)
        Gui.Picture(IO.Path.Combine(folder, "b.jpg"), 64, 48)
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.ShowFolder(folder)
                    Gui.Raise(main.Picture01, "OnMouseDown", Gui.Press(MouseButtons.Right, 7, 9))
                    Dim box As myMbox = Gui.Forms.myMbox
                    Assert.True(box.Visible)
                    Assert.Equal("a.jpg", box.Text)
                    Assert.Equal(New Point(7 + main.Picture01.Left, 9 + main.Picture01.Top + 20), box.Location)
                    If StreamGivesExif(tagged) Then
                        Assert.Equal(String.Join(vbCrLf, "機種：TestCam", "ｼｬｯﾀ：1/250秒", "F値 ：F2.8", "ISO ：200",
                                                 "焦点：35mm", "WB-M：0 (Auto)", "ｺﾝﾄﾗ：標準", "彩度：弱", "ｼｬﾌﾟ：強",
                                                 "ｻｲｽﾞ：160×120"), box.Label1.Text)
                        Assert.Equal(New Size(40, 30), main.Picture01.Image.Size)
                    Else
                        Assert.Equal("(No Exif)" & vbCrLf & "size: 160×120", box.Label1.Text)
                        Assert.Equal(New Size(184, 138), main.Picture01.Image.Size)
                    End If

                    Gui.Raise(main.Picture02, "OnMouseDown", Gui.Press(MouseButtons.Right))
                    Assert.Equal("b.jpg", Gui.Forms.myMbox.Text)
                    Assert.Equal("(No Exif)" & vbCrLf & "size: 64×48", Gui.Forms.myMbox.Label1.Text)
                    Assert.False(box.Visible)
                End Sub)
    End Sub
End Class

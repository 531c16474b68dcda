Imports PhotAlba

''' <summary>
''' Checks the right-press popup: EXIF lines from a tagged JPEG, and a fallback giving only the
''' pixel size for a file without EXIF.
''' </summary>
Public Class ExifTests
    <Fact>
    Sub RightPressShowsTheExifLinesOrNoExifAndTheSize()
        Dim folder As String = Gui.NewFolder()
        Dim tagged As String = IO.Path.Combine(folder, "a.jpg")
        ' exif.jpg is a prepared file in the test output's data folder, and its tags give the
        ' lines expected below.
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "exif.jpg"), tagged)
        Gui.Picture(IO.Path.Combine(folder, "b.jpg"), 64, 48)
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.ShowFolder(folder)
                    Gui.Raise(main.Picture01, "OnMouseDown", Gui.Press(MouseButtons.Right, 7, 9))
                    Dim box As myMbox = Gui.Forms.myMbox
                    Assert.True(box.Visible)
                    Assert.Equal("a.jpg", box.Text)
                    ' The popup sits at the press point moved by the slot's position and 20 more
                    ' down. A press at (7, 9) puts it at (7 + Left, 9 + Top + 20).
                    Assert.Equal(New Point(7 + main.Picture01.Left, 9 + main.Picture01.Top + 20), box.Location)
                    Assert.Equal(String.Join(vbCrLf, "機種：TestCam", "ｼｬｯﾀ：1/250秒", "F値 ：F2.8", "ISO ：200",
                                             "焦点：35mm", "WB-M：0 (Auto)", "ｺﾝﾄﾗ：標準", "彩度：弱", "ｼｬﾌﾟ：強",
                                             "ｻｲｽﾞ：160×120"), box.Label1.Text)
                    ' The slot shows the file's 40x30 EXIF thumbnail.
                    Assert.Equal(New Size(40, 30), main.Picture01.Image.Size)

                    Gui.Raise(main.Picture02, "OnMouseDown", Gui.Press(MouseButtons.Right))
                    Assert.Equal("b.jpg", Gui.Forms.myMbox.Text)
                    Assert.Equal("(No Exif)" & vbCrLf & "size: 64×48", Gui.Forms.myMbox.Label1.Text)
                    ' The box from the first press is no longer shown once the second press has
                    ' opened one.
                    Assert.False(box.Visible)
                End Sub)
    End Sub
End Class

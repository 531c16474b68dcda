Imports PhotAlba

''' <summary>
''' Checks two things: Hi.Quality drawing that keeps each picture's shape inside its slot, and the
''' slideshow form with its order, wrap-around, skipping, size limit and interval hand-back.
''' </summary>
Public Class HiQualityAndSlideshowTests
    <Fact>
    Sub HiQualityFitsEachPictureIntoItsSlot()
        Dim folder As String = Gui.NewFolder()
        ' One wide picture (4000x2500) and one tall one (3000x4000), so both fitting rules are
        ' used.
        Gui.Picture(IO.Path.Combine(folder, "a.jpg"), 4000, 2500)
        Gui.Picture(IO.Path.Combine(folder, "b.jpg"), 3000, 4000)
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.ShowFolder(folder)
                    main.CheckBox2.Checked = True
                    Assert.Empty(Gui.MsgTexts(Sub() main.ComAllDsp.PerformClick()))
                    ' With the designed 193x145 slot these are 193x121 and 109x145; Mono scales the
                    ' form to its font, so the slot is read as Load reads it.
                    Dim ix As Integer = Gui.Priv(main, "ix"), iy As Integer = Gui.Priv(main, "iy")
                    ' The wide picture fills the slot's width, and its height keeps the 2500:4000
                    ' ratio. With ix = 193 that is 193 × 0.625 = 120.625, which CInt rounds to
                    ' 121.
                    Assert.Equal(New Size(ix, CInt(ix * 2500 / 4000)), main.Picture01.Image.Size)
                    Assert.Equal(New Size(ix, CInt(ix * 2500 / 4000)), main.Picture01.Size)
                    ' The tall picture fills the slot's height instead. With iy = 145 its width is
                    ' 145 × 0.75 = 108.75, which rounds to 109.
                    Assert.Equal(New Size(CInt(iy * 3000 / 4000), iy), main.Picture02.Size)
                    Assert.Null(main.Picture03.Image)

                    ' A listed file that is no picture stops the run with the message, not an exception.
                    IO.File.WriteAllText(IO.Path.Combine(folder, "b.jpg"), "not a picture")
                    Assert.Equal({"ReadOnlyﾌｧｲﾙの場合、Hi.Qualityにﾁｪｯｸ　" & vbCrLf & "(または,その他ｴﾗｰ)"},
                                 Gui.MsgTexts(Sub() main.ComAllDsp.PerformClick()))
                    ' The run stops at the bad file. Slot 1 keeps the picture it drew before, slot
                    ' 2 stays blank, and the buttons and cursor are restored.
                    Assert.NotNull(main.Picture01.Image)
                    Assert.Null(main.Picture02.Image)
                    Assert.True(main.ComAllDsp.Enabled AndAlso Not main.ComDispCan.Enabled)
                    Assert.Equal(Cursors.Default, main.Cursor)
                End Sub)
    End Sub

    <Fact>
    Sub SlideshowShowsThePicturesInOrderAndHandsBackItsInterval()
        Dim folder As String = Gui.NewFolder()
        Dim colours As Color() = {Color.Red, Color.Lime, Color.Blue}
        For i As Integer = 0 To 2
            ' Three 60x40 bitmaps, each one solid colour, so a single pixel at (5, 5) tells which
            ' picture is shown.
            Gui.Picture(IO.Path.Combine(folder, "s" & i & ".bmp"), 60, 40, colours(i))
        Next
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.ShowFolder(folder)
                    ' Opening the slideshow shows the first picture at once, with 140 as the
                    ' interval text.
                    main.ButtAnime.PerformClick()
                    Dim show As stdy3sub = Gui.Forms.stdy3sub
                    Assert.True(show.Visible)
                    Assert.Equal(Color.Red.ToArgb(), CType(show.PictureBox1.Image, Bitmap).GetPixel(5, 5).ToArgb())
                    Assert.Equal("140", show.TextBox1.Text)

                    Dim seen As New List(Of String)
                    show.TextBox1.Text = "20"
                    show.Button1.PerformClick()
                    Assert.Equal("Stop", show.Button1.Text)
                    Dim until As Date = Date.Now.AddSeconds(5)
                    ' Records each change in the pair of counter label and shown colour while the
                    ' show runs, with five seconds at most.
                    Do While show.Button1.Text = "Stop" AndAlso Date.Now < until
                        Application.DoEvents()
                        Dim now As String = show.Label1.Text & CType(show.PictureBox1.Image, Bitmap).GetPixel(5, 5).ToArgb()
                        If seen.Count = 0 OrElse seen.Last() <> now Then seen.Add(now)
                    Loop
                    ' The counter starts at (0) on the first picture and then steps to (1), (2),
                    ' (3) on s0, s1, s2. So (1) is still red, and the show stops by itself after
                    ' the last picture.
                    Assert.Equal({"(0)" & Color.Red.ToArgb(), "(1)" & Color.Red.ToArgb(), "(2)" & Color.Lime.ToArgb(), "(3)" & Color.Blue.ToArgb()}, seen)
                    Assert.Equal("Go", show.Button1.Text)
                    ' A run that reached the last starts again from the first; a file gone since the
                    ' folder was listed is skipped, and the picture before it stays.
                    IO.File.Delete(IO.Path.Combine(folder, "s2.bmp"))
                    show.Button1.PerformClick()
                    ' Waits for the counter to leave (3), which shows the new run started again
                    ' from the first picture.
                    Do While show.Label1.Text = "(3)"
                        Application.DoEvents()
                    Loop
                    Assert.Equal("(1)", show.Label1.Text)
                    until = Date.Now.AddSeconds(5)
                    Do While show.Button1.Text = "Stop" AndAlso Date.Now < until
                        Application.DoEvents()
                    Loop
                    ' s2 was deleted, so step (3) finds no file. The lime picture of s1 stays on
                    ' screen.
                    Assert.Equal("(3)", show.Label1.Text)
                    Assert.Equal(Color.Lime.ToArgb(), CType(show.PictureBox1.Image, Bitmap).GetPixel(5, 5).ToArgb())

                    show.TextBox1.Text = "300"
                    show.Close()
                    ' Closing the slideshow hands the interval typed in its box back to StdyFrm
                    ' and restores the main window.
                    Assert.Equal(300, main.Tim3Intval)
                    Assert.Equal(FormWindowState.Normal, main.WindowState)
                End Sub)
    End Sub

    <Fact>
    Sub SlideshowRefusesAFirstPictureOver1400OrNoPictures()
        Dim folder As String = Gui.NewFolder()
        ' 1500 wide is over the 1400 limit, so the slideshow refuses to start and disables its
        ' button.
        Gui.Picture(IO.Path.Combine(folder, "a.gif"), 1500, 100)
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.ShowFolder(folder)
                    main.ButtAnime.PerformClick()
                    Assert.Equal("大ｻｲｽﾞ画像は対象外", Gui.Forms.stdy3sub.Label1.Text)
                    Assert.False(Gui.Forms.stdy3sub.Button1.Enabled)
                    Gui.Forms.stdy3sub.Close()

                    IO.File.Delete(IO.Path.Combine(folder, "a.gif"))
                    ' The folder is now empty, and showing it again leaves no picture for the
                    ' slideshow.
                    main.ComRef2.PerformClick()
                    Gui.Forms.myFiSel.ComDispGo.PerformClick()
                    Assert.Equal({"ｱﾆﾒ：画像ﾌｫﾙﾀﾞの設定が不十分,ｻﾑﾈｲﾙ再表示など"}, Gui.MsgTexts(Sub() main.ButtAnime.PerformClick()))
                    Assert.Equal("no Picture", Gui.Forms.stdy3sub.Label1.Text)
                End Sub)
    End Sub
End Class

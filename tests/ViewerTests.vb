Imports PhotAlba

''' <summary>
''' Tests the viewer that opens when a thumbnail slot is left-pressed. It checks the title text and
''' image size at the fitted size and at typed percentages, and the right-click command list for
''' zooming, turning, histogram and closing. It also checks pixel colour readout into the message
''' box, dragging, swapped mouse buttons, and centring and painting on screen. Folder2 supplies a
''' small red picture and a blue one larger than the screen. Open raises the slot press and passes
''' the viewer to the given steps through Gui.InViewer.
''' </summary>
Public Class ViewerTests
    ''' <summary>
    ''' a.jpg fits the screen at full size, while b.jpg is larger than the screen in both
    ''' directions.
    ''' </summary>
    Private Shared Function Folder2() As String
        Dim folder As String = Gui.NewFolder()
        Gui.Picture(IO.Path.Combine(folder, "a.jpg"), 400, 200, Color.Red)
        Gui.Picture(IO.Path.Combine(folder, "b.jpg"), 3000, 2000, Color.Blue)
        Return folder
    End Function

    ''' <summary>
    ''' Pass opens False when the press is expected to leave the viewer closed, as with an
    ''' out-of-range percentage.
    ''' </summary>
    Private Shared Sub Open(main As StdyFrm, slot As PictureBox, steps As Action(Of Stdy2Sub), Optional opens As Boolean = True)
        Gui.InViewer(Sub() Gui.Raise(slot, "OnMouseDown", Gui.Press(MouseButtons.Left)), steps, opens)
    End Sub

    <Fact>
    Sub ViewerOpensEachSlotFittedOrAtThePercentage()
        Dim folder As String = Folder2()
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.ShowFolder(folder)
                    Open(main, main.Picture01, Sub(v) Assert.Equal(folder & "\a.jpg (400×200) 等倍", v.Text))
                    ' Fitted into the 1280x1024 screen that the tests run on.
                    Open(main, main.Picture02, Sub(v)
                                                   ' 1264/3000 is about 0.4213, shown as 42.1%, and
                                                   ' 2000 times that is 842.7, which rounds to 843.
                                                   Assert.Equal(folder & "\b.jpg (3000×2000) 42.1%", v.Text)
                                                   Assert.Equal(New Size(1264, 843), v.Pict2.Image.Size)
                                               End Sub)
                    main.TextBox1.Text = "50"
                    Open(main, main.Picture02, Sub(v)
                                                   Assert.EndsWith(" 50%", v.Text)
                                                   ' A typed 50 overrides fitting: 3000x2000 becomes
                                                   ' 1500x1000.
                                                   Assert.Equal(New Size(1500, 1000), v.Pict2.Image.Size)
                                               End Sub)
                    main.TextBox1.Text = "5"
                    ' 5 is below the 10 to 100 range, so no viewer opens and the rule is shown in
                    ' LabMssg.
                    Open(main, main.Picture02, Nothing, opens:=False)
                    Assert.Equal("縮小率(%)は10～100であること．", main.LabMssg.Text)

                    ' std.siz snaps the fit ratio 2.37 to 3.
                    Gui.Raise(main.Check1, "OnClick", EventArgs.Empty)
                    ' Clicking Check1 empties the percentage box, so the next open is fitted.
                    Assert.Equal("", main.TextBox1.Text)
                    ' 3000/1264 is 2.37, which snaps to a divisor of 3: 3000/3 is 1000 and 2000/3
                    ' is 666.7, which rounds to 667.
                    Open(main, main.Picture02, Sub(v)
                                                   Assert.EndsWith(" 33.3%", v.Text)
                                                   Assert.Equal(New Size(1000, 667), v.Pict2.Image.Size)
                                               End Sub)
                End Sub)
    End Sub

    <Fact>
    Sub MenuZoomsTurnsDrawsTheHistogramAndMouseReadsRgbAndDrags()
        Dim folder As String = Folder2()
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.ShowFolder(folder)
                    ' This starts from kMauLef 0, so the left button reads RGB and drags.
                    Gui.Forms.Stdy2Sub.kMauLef = 0
                    Open(main, main.Picture01,
                         Sub(v)
                             ' A right press at (10,20) places ListCom at that offset from Pict2's
                             ' top-left corner.
                             Gui.Raise(v.Pict2, "OnMouseDown", Gui.Press(MouseButtons.Right, 10, 20))
                             Assert.True(v.ListCom.Visible)
                             Assert.Equal(New Point(v.Pict2.Left + 10, v.Pict2.Top + 20), v.ListCom.Location)
                             ' Index 7 is a turn, which is refused with a message while the
                             ' picture is at 100%.
                             Assert.Equal({"等倍か100%のとき回転不可"}, Gui.MsgTexts(Sub() v.ListCom.SelectedIndex = 7))
                             ' Index 2 halves the picture, so 400x200 becomes 200x100 and the
                             ' title ends in 50%.
                             v.ListCom.SelectedIndex = 2
                             Assert.EndsWith(" 50%", v.Text)
                             Assert.Equal(New Size(200, 100), v.Pict2.Image.Size)
                             ' Index 8 turns the picture, swapping 200x100 to 100x200.
                             v.ListCom.SelectedIndex = 8
                             Assert.Equal(New Size(100, 200), v.Pict2.Image.Size)
                             v.ListCom.SelectedIndex = 9
                             ' Index 9 is the histogram. Label1 stays hidden because the picture
                             ' is within the 1600 limit.
                             Assert.False(v.Label1.Visible)

                             Gui.Raise(v.Pict2, "OnMouseDown", Gui.Press(MouseButtons.Left, 5, 5))
                             ' The picture is red, but JPEG may shift its values, so R is only
                             ' checked to lie in 250 to 255.
                             Dim px As Color = CType(v.Pict2.Image, Bitmap).GetPixel(5, 5)
                             Assert.InRange(px.R, 250, 255)
                             Dim box As myMbox = Gui.Forms.myMbox
                             Assert.Equal("RGB=(" & px.R & "," & px.G & "," & px.B & ")", box.Label1.Text)
                             Assert.Equal(px.ToArgb(), box.BackColor.ToArgb())
                             Assert.Equal(62, box.Height)
                             Dim was As Point = v.Pict2.Location
                             ' Moving with the left button held from (5,5) to (15,25) shifts Pict2
                             ' by the same (10,20).
                             Gui.Raise(v.Pict2, "OnMouseMove", Gui.Press(MouseButtons.Left, 15, 25))
                             Assert.Equal(New Point(was.X + 10, was.Y + 20), v.Pict2.Location)
                             ' Index 10 closes the viewer.
                             v.ListCom.SelectedIndex = 10
                             Assert.False(v.Visible)
                         End Sub)
                    Open(main, main.Picture02,
                         Sub(v)
                             ' Index 0 shows the 3000x2000 picture at full size.
                             v.ListCom.SelectedIndex = 0
                             Assert.EndsWith(" 等倍", v.Text)
                             v.ListCom.SelectedIndex = 9
                             ' At 3000 wide the picture is over the 1600 limit, so Label1 shows
                             ' the limit instead of a histogram.
                             Assert.True(v.Label1.Visible)
                             Assert.Equal("ﾋｽﾄｸﾞﾗﾑは(幅,高さ)1600以下の場合", v.Label1.Text)
                         End Sub)

                    ' kMauLef swaps the roles: the middle button reads RGB, the left closes.
                    Gui.Forms.myFiSel.CheckBox1.Checked = True
                    Open(main, main.Picture01,
                         Sub(v)
                             ' With CheckBox1 set, a middle press reads the colour and the viewer
                             ' stays open.
                             Gui.Raise(v.Pict2, "OnMouseDown", Gui.Press(MouseButtons.Middle, 5, 5))
                             Assert.StartsWith("RGB=(", Gui.Forms.myMbox.Label1.Text)
                             Assert.True(v.Visible)
                             Gui.Raise(v.Pict2, "OnMouseDown", Gui.Press(MouseButtons.Left, 5, 5))
                             Assert.False(v.Visible)
                         End Sub)
                End Sub)
    End Sub

    ''' <summary>Pict2 sits in the middle of the viewer, and the screen there shows the bitmap's colour.</summary>
    Private Shared Sub AssertCentredAndPainted(v As Stdy2Sub)
        ' Pumping messages lets the viewer lay out and paint before its position and the screen
        ' are read.
        Gui.Pump(300)
        Dim img As Bitmap = CType(v.Pict2.Image, Bitmap)
        ' Left must lie within -2 to +1 of half of the viewer width minus 8 and minus the image
        ' width, which allows for rounding.
        Assert.InRange(v.Pict2.Left, (v.Width - 8 - img.Width) \ 2 - 2, (v.Width - 8 - img.Width) \ 2 + 1)
        Assert.InRange(v.Pict2.Top, (v.Height - 27 - img.Height) \ 2 - 2, (v.Height - 27 - img.Height) \ 2 + 1)
        ' This is the screen point at the centre of Pict2's client area.
        Dim mid As Point = v.Pict2.PointToScreen(New Point(v.Pict2.ClientSize.Width \ 2, v.Pict2.ClientSize.Height \ 2))
        Using shot As New Bitmap(1, 1)
            Using g As Graphics = Graphics.FromImage(shot)
                ' One screen pixel is copied so it can be compared with the bitmap's centre pixel.
                g.CopyFromScreen(mid, Point.Empty, New Size(1, 1))
            End Using
            Dim want As Color = img.GetPixel(img.Width \ 2, img.Height \ 2)
            Dim got As Color = shot.GetPixel(0, 0)
            ' A summed channel difference under 30 allows small colour shifts between the bitmap
            ' and the screen.
            Assert.True(Math.Abs(CInt(want.R) - got.R) + Math.Abs(CInt(want.G) - got.G) + Math.Abs(CInt(want.B) - got.B) < 30,
                        "screen " & got.ToString() & ", bitmap " & want.ToString())
        End Using
    End Sub

    <Fact>
    Sub ViewerShowsTheFittedAndZoomedPictureCentredOnScreen()
        Dim folder As String = Gui.NewFolder()
        ' 4000x2500 is fitted to 1264 wide by 790 high on the test screen.
        Gui.Picture(IO.Path.Combine(folder, "a.jpg"), 4000, 2500, Color.Blue)
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.ShowFolder(folder)
                    Open(main, main.Picture01, Sub(v)
                                                   AssertCentredAndPainted(v)
                                                   v.ListCom.SelectedIndex = 4
                                                   ' Index 4 gives a quarter: 4000/4 is 1000 and 2500/4
                                                   ' is 625, and the picture must still be centred and
                                                   ' painted.
                                                   Assert.Equal(New Size(1000, 625), v.Pict2.Image.Size)
                                                   AssertCentredAndPainted(v)
                                               End Sub)
                End Sub)
    End Sub
End Class

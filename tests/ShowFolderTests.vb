Imports PhotAlba

''' <summary>
''' Checks how a folder becomes the picture list: the chosen file sets the first page, only picture
''' extensions of any case count, at most 500 are kept, and Next and Back page by twenty with a
''' message at either end.
''' </summary>
Public Class ShowFolderTests
    <Fact>
    Sub ChooserShowsTheFolderFromTheChosenFile()
        Dim folder As String = Gui.NewFolder()
        For Each n As String In {"p1.jpg", "p2.BMP", "p3.gif", "p4.jpeg"}
            Gui.Picture(IO.Path.Combine(folder, n), 40, 30)
        Next
        IO.File.WriteAllText(IO.Path.Combine(folder, "notes.txt"), "x")
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.StartBehind(Gui.NewFolder())
                    main.Text00.Text = folder
                    main.ComRef2.PerformClick()
                    Dim sel As myFiSel = Gui.Forms.myFiSel
                    sel.filLIST.SelectedItem = "p3.gif"
                    sel.ComDispGo.PerformClick()
                    Assert.Equal(folder & "\", main.Text00.Text)
                    ' The four pictures count; notes.txt does not.
                    Assert.Equal(4, Gui.Priv(main, "FnamCnt"))
                    ' The page starts at the chosen p3.gif, so p4.jpeg follows and slot 3 is
                    ' empty.
                    Assert.Equal({"p3.gif", "p4.jpeg", ""}, {main.Text01.Text, main.Text02.Text, main.Text03.Text})
                    Assert.NotNull(main.Picture02.Image)
                    Assert.Null(main.Picture03.Image)
                End Sub)
    End Sub

    <Fact>
    Sub ListKeepsPicturesOfAnyCaseUpTo500AndNamesTheOthers()
        Dim folder As String = Gui.NewFolder()
        ' Ten non-pictures a0.t0 to a9.t9, two pictures with odd-case extensions, and 505 .jpg
        ' files. That makes 507 pictures in all, 7 more than the 500 kept.
        For i As Integer = 0 To 9
            IO.File.WriteAllText(IO.Path.Combine(folder, "a" & i & ".t" & i), "")
        Next
        For Each n As String In {"B.JPEG", "C.Gif"}
            IO.File.WriteAllText(IO.Path.Combine(folder, n), "")
        Next
        For i As Integer = 0 To 504
            IO.File.WriteAllText(IO.Path.Combine(folder, "p" & i.ToString("0000") & ".jpg"), "")
        Next
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.StartBehind(folder)
                    main.FList1.Path = folder
                    Gui.CallPriv(main, "subRef21")
                    Dim tbl As String() = Gui.Priv(main, "FnamTbl")
                    Assert.Equal(500, Gui.Priv(main, "FnamCnt"))
                    ' FnamTbl's entry 0 is skipped, so the names start at 1, sorted ignoring case:
                    ' B.JPEG, C.Gif, then the p files.
                    Assert.Equal({"B.JPEG", "C.Gif", "p0000.jpg"}, tbl.Skip(1).Take(3))
                    ' Two names come before the p files, so entries 3 to 500 hold p0000 to p0497,
                    ' which are 498 files.
                    Assert.Equal("p0497.jpg", tbl(500))
                    ' The message names the extensions of the first eight non-pictures and cuts
                    ' off the other two.
                    Assert.Equal("対象外：t0,t1,t2,t3,t4,t5,t6,t7,以下略", main.LabMssg.Text)
                End Sub)
    End Sub

    <Fact>
    Sub NextAndBackPageByTwentyAndSayWhenThereIsNoMore()
        Dim folder As String = Gui.NewFolder()
        ' 45 files make pages starting at f01, f21 and f41. The last page holds only f41 to f45.
        For i As Integer = 1 To 45
            Gui.Picture(IO.Path.Combine(folder, "f" & i.ToString("00") & ".bmp"), 8, 6)
        Next
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.ShowFolder(folder)
                    Assert.Equal("f01.bmp", main.Text01.Text)
                    main.ComNext.PerformClick()
                    Assert.Equal("f21.bmp", main.Text01.Text)
                    main.ComNext.PerformClick()
                    Assert.Equal({"f41.bmp", "f45.bmp", ""}, {main.Text01.Text, main.Text05.Text, main.Text06.Text})
                    main.ComNext.PerformClick()
                    Assert.Equal("Next：もうない", main.LabMssg.Text)
                    Assert.Equal("f41.bmp", main.Text01.Text)
                    main.ComBack.PerformClick()
                    main.ComBack.PerformClick()
                    Assert.Equal("f01.bmp", main.Text01.Text)
                    main.ComBack.PerformClick()
                    Assert.Equal("Back：もうない", main.LabMssg.Text)

                    ' A page that starts at a chosen file steps back to 1, not below it.
                    Gui.Forms.myFiSel.filLIST.SelectedItem = "f11.bmp"
                    ' The page now starts at file 11. Stepping back twenty would go below the
                    ' first file, so Back stops at f01.
                    Gui.Forms.myFiSel.ComDispGo.PerformClick()
                    Assert.Equal("f11.bmp", main.Text01.Text)
                    main.ComBack.PerformClick()
                    Assert.Equal("f01.bmp", main.Text01.Text)
                End Sub)
    End Sub
End Class

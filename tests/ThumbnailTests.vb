Imports PhotAlba

''' <summary>
''' Tests the main form's thumbnail slots against folders of generated pictures. The first test
''' checks how pictures are scaled to a slot and how clearing resets the slots. The second test runs
''' a display of twenty files and stops it partway, once with a timer-driven cancel click and once
''' with an unreadable file. Both stops must end with the same message.
''' </summary>
Public Class ThumbnailTests
    <Fact>
    Sub AllDispScalesEachPictureAndClsClearsEverySlot()
        Dim folder As String = Gui.NewFolder()
        Gui.Picture(IO.Path.Combine(folder, "a.jpg"), 400, 300)
        Gui.Picture(IO.Path.Combine(folder, "b.bmp"), 300, 400)
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.ShowFolder(folder)
                    ' The 400x300 picture is scaled by 0.46, giving 184x138, and the slot takes
                    ' the image's size.
                    Assert.Equal(New Size(184, 138), main.Picture01.Image.Size)
                    Assert.Equal(New Size(184, 138), main.Picture01.Size)
                    ' The 300x400 picture is scaled by 0.36, so 400 becomes 144 and 300 becomes
                    ' 108.
                    Assert.Equal(New Size(108, 144), main.Picture02.Image.Size)
                    ' There are only two files, so the third slot stays empty.
                    Assert.Null(main.Picture03.Image)
                    main.ComCls.PerformClick()
                    Assert.Null(main.Picture01.Image)
                    Assert.Null(main.Picture02.Image)
                    ' After clearing, the slot returns to the size held in the form's private ix
                    ' and iy fields.
                    Assert.Equal(New Size(Gui.Priv(main, "ix"), Gui.Priv(main, "iy")), main.Picture01.Size)
                End Sub)
    End Sub

    <Fact>
    Sub CancelAndAnUnreadableFileStopTheRunWithTheMessage()
        Dim folder As String = Gui.NewFolder()
        ' Twenty files reach Picture20, so an empty last slot shows that the run stopped before
        ' the end.
        For i As Integer = 1 To 20
            Gui.Picture(IO.Path.Combine(folder, "f" & i.ToString("00") & ".jpg"), 800, 600)
        Next
        Dim message As String = "ReadOnlyﾌｧｲﾙの場合、Hi.Qualityにﾁｪｯｸ　" & vbCrLf & "(または,その他ｴﾗｰ)"
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.ShowFolder(folder)
                    main.ComCls.PerformClick()
                    ' A WinForms timer ticks through the UI message loop, so the cancel click
                    ' arrives while the display run is under way. Stopping the timer first limits
                    ' it to one click.
                    Dim t As New Windows.Forms.Timer With {.Interval = 1}
                    AddHandler t.Tick, Sub()
                                           t.Stop()
                                           main.ComDispCan.PerformClick()
                                       End Sub
                    Assert.Equal({message}, Gui.MsgTexts(Sub()
                                                             t.Start()
                                                             main.ComAllDsp.PerformClick()
                                                         End Sub))
                    ' A filled first slot and an empty last slot show the run stopped partway, not
                    ' before it began.
                    Assert.NotNull(main.Picture01.Image)
                    Assert.Null(main.Picture20.Image)
                    Assert.Equal("(ReadOnlyﾌｧｲﾙ),その他ｴﾗｰ", main.LabMssg.Text)

                    main.ComCls.PerformClick()
                    ' Overwriting f03 with text makes the third picture unreadable. Slots before
                    ' it fill and slots from it on stay empty.
                    IO.File.WriteAllText(IO.Path.Combine(folder, "f03.jpg"), "not a picture")
                    Assert.Equal({message}, Gui.MsgTexts(Sub() main.ComAllDsp.PerformClick()))
                    Assert.NotNull(main.Picture02.Image)
                    Assert.Null(main.Picture03.Image)
                    Assert.Null(main.Picture04.Image)
                End Sub)
    End Sub
End Class

Imports PhotAlba

''' <summary>
''' Checks the name-box menu: Copy puts a file in CopyBox and Move puts it in DustBox, both inside
''' the shown folder. It also checks the three cases the menu refuses.
''' </summary>
Public Class CopyMoveTests
    ''' <summary>
    ''' Three 40x30 pictures, so the first page fills slots 1 to 3 and slot 4 onward is empty.
    ''' </summary>
    Private Shared Function Folder3() As String
        Dim folder As String = Gui.NewFolder()
        For Each n As String In {"p1.jpg", "p2.jpg", "p3.jpg"}
            Gui.Picture(IO.Path.Combine(folder, n), 40, 30)
        Next
        Return folder
    End Function

    <Fact>
    Sub PressOnANameBoxThenCopyOrMove()
        Dim folder As String = Folder3()
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.ShowFolder(folder)
                    Assert.Equal("p3.jpg", main.Text03.Text)
                    Gui.Raise(main.Text03, "OnMouseDown", Gui.Press(MouseButtons.Left))
                    Assert.True(main.ListCom1.Visible)
                    ' Item 0 is "Copy File to anyFolder". MsgTexts closes any message box the copy
                    ' shows, so the test does not stall.
                    Gui.MsgTexts(Sub() main.ListCom1.SelectedIndex = 0)
                    Assert.True(IO.File.Exists(IO.Path.Combine(folder, "CopyBox", "p3.jpg")))
                    Assert.True(IO.File.Exists(IO.Path.Combine(folder, "p3.jpg")))

                    Gui.Raise(main.Text03, "OnMouseDown", Gui.Press(MouseButtons.Left))
                    ' Item 1 moves the file, so it leaves the folder and its slot's name and
                    ' picture are cleared.
                    Gui.MsgTexts(Sub() main.ListCom1.SelectedIndex = 1)
                    Assert.True(IO.File.Exists(IO.Path.Combine(folder, "DustBox", "p3.jpg")))
                    Assert.False(IO.File.Exists(IO.Path.Combine(folder, "p3.jpg")))
                    Assert.Equal("", main.Text03.Text)
                    Assert.Null(main.Picture03.Image)
                End Sub)
    End Sub

    <Fact>
    Sub EmptySlotSameNameAndNoSlotAreRefused()
        Dim folder As String = Folder3()
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "DustBox"))
        IO.File.WriteAllText(IO.Path.Combine(folder, "DustBox", "p1.jpg"), "old")
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.ShowFolder(folder)
                    ' Slot 4 is empty with only three files, so the copy is refused with the
                    ' empty-data message.
                    Gui.Raise(main.Text04, "OnMouseDown", Gui.Press(MouseButtons.Left))
                    Assert.Equal({"空データ：無処理。"}, Gui.MsgTexts(Sub() main.ListCom1.SelectedIndex = 0))

                    Gui.Raise(main.Text01, "OnMouseDown", Gui.Press(MouseButtons.Left))
                    Assert.Equal({"(DustBox)に同名ファイル有るので、Moveできません。"}, Gui.MsgTexts(Sub() main.ListCom1.SelectedIndex = 1))
                    Assert.True(IO.File.Exists(IO.Path.Combine(folder, "p1.jpg")))
                    Assert.Equal("old", IO.File.ReadAllText(IO.Path.Combine(folder, "DustBox", "p1.jpg")))

                    ' Text00 names no slot: no menu, and a choice made anyway is refused.
                    Gui.Raise(main.Text00, "OnMouseDown", Gui.Press(MouseButtons.Left))
                    ' Text00 holds the folder path, not a slot's file name.
                    Assert.False(main.ListCom1.Visible)
                    Assert.Equal({"対象不明のため処理せず。"}, Gui.MsgTexts(Sub() main.ListCom1.SelectedIndex = 0))
                End Sub)
    End Sub
End Class

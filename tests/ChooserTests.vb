Imports PhotAlba

''' <summary>
''' Checks the file chooser from start to finish: the lists it fills when opened, how its filter
''' narrows the file list, how opening folder entries walks down and up, and how its two right-press
''' options reach Stdy2Sub's flags.
''' </summary>
Public Class ChooserTests
    <Fact>
    Sub RefOpensTheChooserThatListsWalksAndPicks()
        Dim folder As String = Gui.NewFolder()
        ' Four pictures, one with an upper-case name and extension, plus a text file and a
        ' subfolder. The filter lists and the walk into the subfolder below can then be told apart
        ' by their contents.
        For Each n As String In {"a.jpg", "B.JPG", "c.bmp", "d.gif"}
            Gui.Picture(IO.Path.Combine(folder, n), 40, 30)
        Next
        IO.File.WriteAllText(IO.Path.Combine(folder, "e.txt"), "x")
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "sub"))
        Gui.Picture(IO.Path.Combine(folder, "sub", "x.jpg"), 40, 30)
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.StartBehind(folder)
                    main.ComRef2.PerformClick()
                    Dim sel As myFiSel = Gui.Forms.myFiSel
                    Assert.True(sel.Visible)
                    Assert.Equal(folder, sel.dirLIST.Path)
                    Assert.True(sel.Drive1.Items.Count > 0)
                    Assert.Equal({"*.*", "*.BMP", "*.GIF", "*.JPG"}, sel.Combo1.Items.Cast(Of String)())
                    ' At *.* every file is listed. FileListBox sorts names ignoring case, so B.JPG
                    ' falls between a.jpg and c.bmp.
                    Assert.Equal({"a.jpg", "B.JPG", "c.bmp", "d.gif", "e.txt"}, sel.filLIST.Items.Cast(Of String)())

                    sel.Combo1.SelectedItem = "*.JPG"
                    ' FileListBox lower-cases both the name and the pattern before Like, so *.JPG
                    ' also matches a.jpg.
                    Assert.Equal({"a.jpg", "B.JPG"}, sel.filLIST.Items.Cast(Of String)())
                    sel.Combo1.Text = "txt"
                    ' Leaving the combo is what turns the typed text into a pattern. The test
                    ' expects the bare "txt" to come back as "*.txt" and to be added to the list.
                    Gui.Raise(sel.Combo1, "OnLeave", EventArgs.Empty)
                    Assert.Equal("*.txt", sel.Combo1.Text)
                    Assert.Contains("*.txt", sel.Combo1.Items.Cast(Of String)())
                    Assert.Equal({"e.txt"}, sel.filLIST.Items.Cast(Of String)())
                    sel.filLIST.SelectedIndex = 0
                    Assert.Equal("e.txt", sel.LabDebug.Text)

                    ' Walk into sub and back up by opening entries.
                    sel.Combo1.Text = "*.*"
                    ' DirListBox lists the folders from the root down to Path, then Path's
                    ' subfolders. Here sub is the only subfolder, so it is the last entry. The
                    ' pattern is back at *.* so that x.jpg shows once inside.
                    Dim subAt As Integer = sel.dirLIST.Items.Count - 1
                    sel.dirLIST.SelectedIndex = subAt
                    Gui.Raise(sel.dirLIST, "OnDoubleClick", EventArgs.Empty)
                    Assert.Equal(IO.Path.Combine(folder, "sub"), sel.FDire)
                    Assert.Equal({"x.jpg"}, sel.filLIST.Items.Cast(Of String)())
                    ' Inside sub the chain runs from the root to sub and sub has no subfolders.
                    ' sub now takes the index that was subAt, and folder sits one above it at
                    ' subAt - 1.
                    sel.dirLIST.SelectedIndex = subAt - 1
                    Gui.Raise(sel.dirLIST, "OnDoubleClick", EventArgs.Empty)
                    Assert.Equal(folder, sel.FDire)

                    ' A right press switches both options on; they then set Stdy2Sub's flags.
                    Gui.Raise(sel, "OnMouseDown", Gui.Press(MouseButtons.Right))
                    Assert.True(sel.CheckBox1.Enabled AndAlso sel.CheckBox2.Enabled)
                    sel.CheckBox1.Checked = False
                    sel.CheckBox2.Checked = True
                    Assert.Equal(0, Gui.Forms.Stdy2Sub.kMauLef)
                    Assert.Equal(1, Gui.Forms.Stdy2Sub.kHiQualy)
                    Gui.Raise(sel, "OnMouseDown", Gui.Press(MouseButtons.Right))
                    Assert.False(sel.CheckBox1.Enabled OrElse sel.CheckBox2.Enabled)
                End Sub)
    End Sub
End Class

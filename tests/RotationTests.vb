Imports PhotAlba

''' <summary>
''' Checks the rotation marks on each slot and that the viewer opens a marked picture turned, then
''' unturned once the page is redrawn.
''' </summary>
Public Class RotationTests
    <Fact>
    Sub MarksCycleAndTheViewerOpensTheSlotTurned()
        Dim folder As String = Gui.NewFolder()
        Gui.Picture(IO.Path.Combine(folder, "a.jpg"), 400, 200)
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.ShowFolder(folder)
                    Dim marks As New List(Of String)
                    ' Three clicks on one mark cycle through L, R and back to blank.
                    For i As Integer = 1 To 3
                        Gui.Raise(main.LabBtn01, "OnClick", EventArgs.Empty)
                        marks.Add(main.LabBtn01.Text)
                    Next
                    Assert.Equal({"L", "R", ""}, marks)
                    ' Slot 2 has no file, so clicking its mark leaves it blank.
                    Gui.Raise(main.LabBtn02, "OnClick", EventArgs.Empty)
                    Assert.Equal("", main.LabBtn02.Text)

                    Gui.Raise(main.LabBtn01, "OnClick", EventArgs.Empty)
                    main.TextBox1.Text = "50"
                    ' The 400x200 picture turned by L becomes 200x400. The expected 100x200 is
                    ' that at half size, matching the 50 typed just before.
                    Gui.InViewer(Sub() Gui.Raise(main.Picture01, "OnMouseDown", Gui.Press(MouseButtons.Left)),
                                 Sub(v) Assert.Equal(New Size(100, 200), v.Pict2.Image.Size))

                    ' Redrawing the page clears the mark, so the viewer gets the picture unturned:
                    ' 400x200 at half size is 200x100.
                    main.ComAllDsp.PerformClick()
                    Assert.Equal("", main.LabBtn01.Text)
                    Gui.InViewer(Sub() Gui.Raise(main.Picture01, "OnMouseDown", Gui.Press(MouseButtons.Left)),
                                 Sub(v) Assert.Equal(New Size(200, 100), v.Pict2.Image.Size))
                End Sub)
    End Sub
End Class

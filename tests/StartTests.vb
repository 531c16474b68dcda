Imports PhotAlba

''' <summary>
''' Runs the program's entry point with no arguments, then checks that the only message text is the
''' time-limit one and the main form ends disposed or hidden.
''' </summary>
Public Class StartTests
    <Fact>
    Sub StartShowsTheTimeLimitAndCloses()
        Gui.Run(Sub()
                    Gui.Reset()
                    Dim seen As List(Of String) = Gui.MsgTexts(
                        Sub() GetType(StdyFrm).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}))
                    Assert.Equal({"over the Time-Limit"}, seen)
                    Assert.True(Gui.Forms.StdyFrm.IsDisposed OrElse Not Gui.Forms.StdyFrm.Visible)
                End Sub)
    End Sub
End Class

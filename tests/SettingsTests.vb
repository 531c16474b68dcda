Imports PhotAlba

''' <summary>
''' Checks the settings file written when the main form closes, and that Timer1 lists and shows the
''' saved folder on its own.
''' </summary>
Public Class SettingsTests
    <Fact>
    Sub ClosingWritesTheSettingsFile()
        Dim folder As String = Gui.NewFolder()
        ' A separate folder, so PhAlba.ini lands where StrtFldr points and not in the picture
        ' folder.
        Dim start As String = Gui.NewFolder()
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.StartBehind(folder)
                    Gui.SetPriv(main, "StrtFldr", start)
                    Gui.SetPriv(main, "iThumbNail", 1)
                    main.VScale = 1.25
                    Gui.Forms.Stdy2Sub.kMauLef = 1
                    ' StartBehind cancels FormClosing, yet the settings file is still expected to
                    ' be written, and the form stays open.
                    main.Close()
                End Sub)
        ' One value per line, each followed by its label. The folder keeps its trailing backslash,
        ' and VScale 1.25 is written with three decimals as 1.250.
        Assert.Equal({folder & "\",
                      "0 ←画像表示Formｻｲｽﾞ：TaskBar出すか",
                      "1 ←MainFormでｻﾑﾈｲﾙ初期表示するか",
                      "1.250 ←回転初期表示：縦ｻｲｽﾞ計算係数",
                      "1 ←画像Form：ﾏｳｽ左ﾎﾞﾀﾝで戻る(1:yes,0:no)"},
                     IO.File.ReadAllLines(IO.Path.Combine(start, "PhAlba.ini"), Text.Encoding.Default))
    End Sub

    <Fact>
    Sub Timer1ListsTheSavedFolderAndShowsItWhenAsked()
        Dim folder As String = Gui.NewFolder()
        Gui.Picture(IO.Path.Combine(folder, "a.jpg"), 40, 30)
        Gui.Run(Sub()
                    Dim main As StdyFrm = Gui.StartBehind(folder)
                    Gui.SetPriv(main, "iThumbNail", 1)
                    ' With iThumbNail at 1, the timer is expected to fire once, turn itself off,
                    ' and show the folder in Text00 within 800 ms.
                    main.Timer1.Enabled = True
                    Gui.Pump(800)
                    Assert.False(main.Timer1.Enabled)
                    Assert.Equal("a.jpg", main.Text01.Text)
                    Assert.NotNull(main.Picture01.Image)
                End Sub)
    End Sub
End Class

Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading
Imports PhotAlba

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one long-lived thread (My.Forms are per thread), starts StdyFrm
''' behind its time limit, and reaches private members by reflection.
''' </summary>
Module Gui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread

    ''' <summary>Runs body on the UI thread and waits; its exception is thrown here.</summary>
    Sub Run(body As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      For Each a As Action In Work.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.IsBackground = True
            UiThread.Start()
        End If
        Dim failed As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failed = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failed IsNot Nothing Then Throw New Exception(failed.Message, failed)
    End Sub

    ReadOnly Property Forms As Global.PhotAlba.My.MyProject.MyForms
        Get
            Return Global.PhotAlba.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Drops every default form instance so that a test starts as the program does.</summary>
    Sub Reset()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Forms.StdyFrm = Nothing
        Forms.Stdy2Sub = Nothing
        Forms.myFiSel = Nothing
        Forms.myMbox = Nothing
        Forms.stdy3sub = Nothing
    End Sub

    ''' <summary>
    ''' Opens the viewer (Stdy2Sub, modal) by open, runs steps on it from a timer inside its modal loop,
    ''' then closes it. A failure in steps is thrown here, after the viewer has closed; opens False
    ''' expects open to refuse the viewer.
    ''' </summary>
    Sub InViewer(open As Action, steps As Action(Of Stdy2Sub), Optional opens As Boolean = True)
        Dim failed As Exception = Nothing
        Dim ran As Boolean = False
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim v As Stdy2Sub = Forms.Stdy2Sub
                               If Not v.Visible Then Exit Sub
                               t.Stop()
                               ran = True
                               Try
                                   steps(v)
                               Catch ex As Exception
                                   failed = ex
                               End Try
                               If v.Visible Then v.Close()
                           End Sub
        t.Start()
        Try
            open()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        If failed IsNot Nothing Then Throw failed
        Assert.Equal(opens, ran)
    End Sub

    ''' <summary>Runs modal, closes every message box that it shows and returns their texts.</summary>
    Function MsgTexts(modal As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       seen.Add(BoxText(f))
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            modal()
            Pump(200)
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>Mono's message box keeps its text in a private field.</summary>
    Function BoxText(box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
    End Function

    Sub Pump(ms As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    ''' <summary>
    ''' Shows StdyFrm with its own Load, past the time-limit message, then does the setup that Load
    ''' does behind the check, with Text00 at folder.
    ''' </summary>
    Function StartBehind(folder As String) As StdyFrm
        Reset()
        Dim main As StdyFrm = Forms.StdyFrm
        AddHandler main.FormClosing, Sub(s, e) e.Cancel = True
        Dim seen As List(Of String) = MsgTexts(Sub() main.Show())
        Assert.Contains("over the Time-Limit", seen)
        For i As Integer = 1 To 20
            CallPriv(main, "subText1", i, "")
        Next
        main.ListCom1.Items.Add("Copy File to anyFolder")
        main.ListCom1.Items.Add("Move File to DustBox")
        main.ListCom1.SelectedIndex = -1
        SetPriv(main, "ix", main.Picture01.Width)
        SetPriv(main, "iy", main.Picture01.Height)
        main.Text00.Text = folder & "\"
        Return main
    End Function

    ''' <summary>Starts behind the check and shows folder's first page as the chooser's サムネイル does.</summary>
    Function ShowFolder(folder As String) As StdyFrm
        Dim main As StdyFrm = StartBehind(folder)
        main.ComRef2.PerformClick()
        Forms.myFiSel.ComDispGo.PerformClick()
        Return main
    End Function

    Function Priv(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target)
    End Function

    Sub SetPriv(target As Object, name As String, value As Object)
        target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(target, value)
    End Sub

    Function CallPriv(target As Object, name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Function

    ''' <summary>Raises a control's own event (OnMouseDown, OnClick, ...) as a user's press would.</summary>
    Sub Raise(c As Control, onName As String, args As EventArgs)
        GetType(Control).GetMethod(onName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {args})
    End Sub

    Function Press(button As MouseButtons, Optional x As Integer = 5, Optional y As Integer = 5) As MouseEventArgs
        Return New MouseEventArgs(button, 1, x, y, 0)
    End Function

    ''' <summary>A new empty folder for one test.</summary>
    Function NewFolder() As String
        Dim d As String = IO.Path.Combine(IO.Path.GetTempPath(), "phalba-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>Draws a w x h picture, one colour, saved in the format its extension names.</summary>
    Sub Picture(path As String, w As Integer, h As Integer, Optional colour As Color = Nothing)
        Using b As New Bitmap(w, h)
            Using g As Graphics = Graphics.FromImage(b)
                g.Clear(If(colour = Nothing, Color.SteelBlue, colour))
            End Using
            Dim fmt As Imaging.ImageFormat = Imaging.ImageFormat.Jpeg
            Select Case IO.Path.GetExtension(path).ToLower()
                Case ".bmp" : fmt = Imaging.ImageFormat.Bmp
                Case ".gif" : fmt = Imaging.ImageFormat.Gif
            End Select
            b.Save(path, fmt)
        End Using
    End Sub
End Module

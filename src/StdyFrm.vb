' Shows the picture files of one folder twenty at a time. Each slot has a name box TextNN, a
' PictureNN box and a LabBtnNN label. Load reads PhAlba.ini and the timer lists the folder:
' subRef21 fills FnamTbl with up to 500 names, subRef22 copies a window of twenty of them,
' starting at HyojSta, into the slot boxes, and ComAllDsp draws each slot from an embedded
' thumbnail or from a scaled copy. Slots are reached by building control names from an index, or
' through twenty-branch If chains. A left press on a picture opens Stdy2Sub, a right press shows
' Exif values in myMbox, and a press on a name box offers a copy into CopyBox or a move into
' DustBox. Closing the form writes the settings back to the ini.
Option Strict Off
Option Explicit On

Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D

Friend Class StdyFrm
    Inherits System.Windows.Forms.Form

    Public Tim3Intval As Integer = 140
    Public VScale As Single         '回転初期表示：縦ｻｲｽﾞ計算係数
    ''' <summary>
    ''' Copied from RdirTb for the clicked slot just before Stdy2Sub opens, so it is -1, 1 or 0, as
    ''' set by labe_Click.
    ''' </summary>
    Public RotDir As Integer
    ''' <summary>
    ''' Indexed 1..20 by slot, and index 0 is never used. Every ComAllDsp run resets it to 0, so
    ''' rotation marks never carry over to a new page.
    ''' </summary>
    Dim RdirTb(20) As Integer
    ''' <summary>
    ''' Cancel flag. ComAllDsp sets it to 0 and ComDispCan sets it to 1. The drawing loop only sees
    ''' the click because DoEvents runs between slots.
    ''' </summary>
    Dim WarKom As Integer
    ''' <summary>
    ''' Size of Picture01 as the designer made it, taken in Load before any drawing. It is the box
    ''' size restored on clear and the target size for high-quality scaling.
    ''' </summary>
    Dim ix, iy As Integer                   ';stdy2sub参.

    ''' <summary>
    ''' Number of names held in FnamTbl. FnamTbl is 1-based, so index 0 stays unused and 500 is the
    ''' last slot subRef21 fills.
    ''' </summary>
    Dim FnamCnt As Integer
    ''' <summary>
    ''' 1-based index into FnamTbl of the name shown in slot 1.
    ''' </summary>
    Dim HyojSta As Integer
    Dim FnamTbl(500) As String

    ''' <summary>
    ''' Slot picked by text_MouseDown and acted on by ListCom1. It is reset to 0 after each menu
    ''' action.
    ''' </summary>
    Dim NowIndx As Integer  'REF.listCom1_click
    ''' <summary>
    ''' Current directory at load time, which is where PhAlba.ini is read and written.
    ''' </summary>
    Dim StrtFldr As String
    ''' <summary>
    ''' Holds the folder at load, then the full path of the last file copied into CopyBox.
    ''' </summary>
    Dim CpFldr As String

    ''' <summary>
    ''' 0 draws from the embedded thumbnail or a quick scale (subThumb), 1 scales the full file
    ''' bicubically (subPict1Hi). Read from CheckBox2 once per drawing run.
    ''' </summary>
    Dim ThumQual As Integer
    Dim iThumbNail As Integer
    ''' <summary>
    ''' Result of subThumb, which subPict1Thumb then puts into a box. It stays Nothing when subThumb
    ''' fails before producing an image.
    ''' </summary>
    Dim ThumbImg As Image
    Dim ExfTb(16) As String
    ''' <summary>
    ''' hxbTb and meiTb are parallel: entry i of hxbTb is matched against Hex(prop.Id) and gives
    ''' label i. Entries must therefore be upper-case hex without leading zeros, as Hex writes them.
    ''' Entries from index 8 on are shown as level words.
    ''' </summary>
    Dim hxbTb() As String = {"110", "829A", "829D", "8827", _
                              "920A", "A002", "A003", "A403", _
                              "A408", "A409", "A40A"}
    Dim meiTb() As String = {"機種", "ｼｬｯﾀ", "F値 ", "ISO ", _
                             "焦点", "長辺", "短辺", "WB-M", _
                             "ｺﾝﾄﾗ", "彩度", "ｼｬﾌﾟ"}

    ''' <summary>
    ''' Guard flag. While it is 0, clearing TextBox1 from Check1's handler does not uncheck Check1
    ''' through TextBox1_TextChanged.
    ''' </summary>
    Dim Chk1Ach As Integer = 1

    Private Sub Check1_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Check1.CheckStateChanged
        ' Sets Stdy2Sub.kHyojSyu. Checking the box also empties TextBox1, and typing into TextBox1
        ' unchecks it, so the two never stay set together.
        If Check1.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Stdy2Sub.kHyojSyu = 0
        Else
            Stdy2Sub.kHyojSyu = 1
            Chk1Ach = 0
            TextBox1.Text = ""
            Chk1Ach = 1
        End If
    End Sub

    ''' <summary>
    ''' Clears all twenty picture boxes and resets the buttons. Slot names and RdirTb are left as
    ''' they are.
    ''' </summary>
    Private Sub ComCls_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ComCls.Click
        subPict1Cls(Picture01)
        subPict1Cls(Picture02)
        subPict1Cls(Picture03)
        subPict1Cls(Picture04)
        subPict1Cls(Picture05)
        subPict1Cls(Picture06)
        subPict1Cls(Picture07)
        subPict1Cls(Picture08)
        subPict1Cls(Picture09)
        subPict1Cls(Picture10)
        subPict1Cls(Picture11)
        subPict1Cls(Picture12)
        subPict1Cls(Picture13)
        subPict1Cls(Picture14)
        subPict1Cls(Picture15)
        subPict1Cls(Picture16)
        subPict1Cls(Picture17)
        subPict1Cls(Picture18)
        subPict1Cls(Picture19)
        subPict1Cls(Picture20)
        ComDispCan.Enabled = False
        ComAllDsp.Enabled = True
        LabMssg.Text = "PhotAlba ver1.0 (c)2008 DraviVan"
    End Sub

    ''' <summary>
    ''' Drops the image and restores the load-time size ix by iy. This is needed because AutoSize
    ''' thumbnails and high-quality drawing both resize the box.
    ''' </summary>
    Private Sub subPict1Cls(ByVal argPict As PictureBox)


        argPict.Image = Nothing
        argPict.Width = ix
        argPict.Height = iy

    End Sub


    Private Sub ComDispCan_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ComDispCan.Click

        ' The running loop checks this flag only at the start of the next slot, so the slot being
        ' drawn is finished first.
        WarKom = 1
        ComDispCan.Enabled = False
        ComAllDsp.Enabled = True
        Debug.Print("<ComDispCan>..called WarKom=" & WarKom)
    End Sub

    ''' <summary>
    ''' Draws every slot of the current page. It stops at the first file that cannot be read, or
    ''' when Cancel is clicked.
    ''' </summary>
    Private Sub ComAllDsp_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ComAllDsp.Click
        Dim GazoFNm As String
        Dim iii As Integer
        Dim ix1, iy1 As Integer
        Dim wext As String
        Dim wFName As String
        Dim wBit1 As Bitmap

        ' The Exif box and the rotation labels belong to the old page, so they are cleared before
        ' redrawing.
        myMbox.Close()
        subLabBtnClr()

        For iii = 1 To 20
            RdirTb(iii) = 0
        Next iii

        If CheckBox2.Checked = False Then
            ThumQual = 0
        Else
            ThumQual = 1
        End If

        ComDispCan.Enabled = True
        ComAllDsp.Enabled = False
        WarKom = 0

        ' wext is shared across slots. subThumb overwrites it on each call, so only the last
        ' slot's result decides the loop exit.
        wext = ""
        For iii = 1 To 20
            Me.Cursor = Cursors.WaitCursor
            If WarKom = 1 Then
                LabMssg.Text = "Cancel Clicked."
                Exit For
            End If
            wFName = Trim(funText1(iii))
            ' An empty slot only gets its box cleared, and the jump also skips DoEvents for it.
            If wFName = "" Then
                subPicture1Cls(iii)
                GoTo lbl091
            End If
            subPicture1Cls(iii)
            ' Text00 always ends in a backslash because ComRef2G adds one. A name with no dot gets
            ' ".BMP" added.
            GazoFNm = Text00.Text & wFName
            If InStr(GazoFNm, ".") = 0 Then
                GazoFNm = GazoFNm & ".BMP"
            End If

            If ThumQual = 0 Then        ';Thumbnail-Quality
                subThumb(GazoFNm, wext)
                If wext = "ｴﾗｰ" Then
                    Exit For
                End If
                subPict1Thumb(iii)
            Else                        ';Hi-Quality
                ' A file that is gone or is no picture stops the loop like a thumbnail error.
                Try
                    Using weFS As New System.IO.FileStream(GazoFNm, IO.FileMode.Open, IO.FileAccess.Read)
                        wBit1 = New Bitmap(weFS)
                        ix1 = wBit1.Width
                        iy1 = wBit1.Height
                        ' Picks the side that limits the fit. For a 160x120 slot, a 4000x2000 file
                        ' (4000 > 2680) becomes 160x80, while 4000x3000 (4000 is not > 4020) is
                        ' fit by height to 160x120.
                        If ix1 > iy1 * 1.34 Then    ';横長
                            subPict1Hi(iii, wBit1, ix, CInt(ix * iy1 / ix1))
                        Else                        ';高く(ABOUT44)
                            subPict1Hi(iii, wBit1, CInt(iy * ix1 / iy1), iy)
                        End If
                        ' subPict1Hi draws into its own bitmap, so the source can be disposed
                        ' here. The Using block then closes the file.
                        wBit1.Dispose()
                    End Using
                Catch ex As Exception
                    wext = "ｴﾗｰ"
                    Exit For
                End Try
            End If
            ' Lets the Cancel click and the repaint of the drawn box run between slots.
            System.Windows.Forms.Application.DoEvents()

lbl091:
        Next iii

        ComDispCan.Enabled = False
        ComAllDsp.Enabled = True
        Me.Cursor = Cursors.Default

        ' Only a run that finished without an error restores the title text. A cancel or an error
        ' shows the message box instead.
        If WarKom = 0 And wext <> "ｴﾗｰ" Then
            LabMssg.Text = "PhotAlba ver1.0 (c)2008 DraviVan"
        Else
            MsgBox("ReadOnlyﾌｧｲﾙの場合、Hi.Qualityにﾁｪｯｸ　" & vbCrLf & _
                   "(または,その他ｴﾗｰ)")
            LabMssg.Text = "(ReadOnlyﾌｧｲﾙ),その他ｴﾗｰ"
        End If
    End Sub

    ''' <summary>
    ''' Returns a status through argMoj: "no" at the start, "yes" when an embedded image was found,
    ''' "WxH" when a thumbnail was computed, and the error text on any failure. The image is left in
    ''' ThumbImg.
    ''' </summary>
    Private Sub subThumb(ByVal argNam As String, ByRef argMoj As String)

        On Error GoTo L0

        ThumbImg = Nothing

        argMoj = "no"

        Dim weImg As Bitmap = Bitmap.FromFile(IO.Path.GetFullPath(argNam))
        Dim UB1, iX1, iY1 As Integer
        Dim wex As String

        '指定されたプロパティが存在している？
        iX1 = 0
        ' Each property with hex id 501B has its bytes decoded as an image. If there are several,
        ' the last one wins.
        For Each prop As Imaging.PropertyItem In weImg.PropertyItems
            wex = Hex(prop.Id)
            If wex = "501B" Then
                iX1 = iX1 + 1
                UB1 = UBound(prop.Value)
                ' The capacity is only a starting size. Write stores all UB1+1 bytes, and Position
                ' 0 makes FromStream read from the first byte.
                Dim weMs As New System.IO.MemoryStream(UB1)
                weMs.Write(prop.Value, 0, UB1 + 1)
                weMs.Position = 0
                ThumbImg = Bitmap.FromStream(weMs)
                weMs.Close()
                weMs.Dispose()
            End If
        Next prop
        ' With no such property, the image is scaled to 184 wide for landscape or 144 high for
        ' portrait. 4000x3000 gives 184x138, and 3000x4000 gives 108x144.
        If iX1 = 0 Then
            If weImg.Height < weImg.Width Then
                iX1 = 184
                iY1 = CInt(184 * (weImg.Height / weImg.Width))
            Else
                iY1 = 144
                iX1 = CInt(144 * (weImg.Width / weImg.Height))
            End If

            ' The 24bpp target drops any alpha, and the default interpolation keeps this path
            ' quicker than subPict1Hi.
            Dim bmap1 As New Bitmap(iX1, iY1, Imaging.PixelFormat.Format24bppRgb)
            Dim g As Graphics = Graphics.FromImage(bmap1)
            g.InterpolationMode = Drawing2D.InterpolationMode.Default
            g.DrawImage(weImg, 0, 0, iX1, iY1)
            g.Dispose()
            ThumbImg = bmap1

            argMoj = weImg.Width & "x" & weImg.Height
        Else
            argMoj = "yes"
        End If

        ' Disposing the picture releases the file, so it can later be copied or moved.
        weImg.Dispose()
        Exit Sub

' On Error lands here. The image is disposed if it was loaded, and ThumbImg keeps whatever was set
' before the failure.
L0:
        argMoj = "ｴﾗｰ"
        If weImg IsNot Nothing Then weImg.Dispose()
    End Sub

    ''' <summary>
    ''' AutoSize lets the box take the thumbnail's own size. Any index outside 1..20 changes
    ''' nothing.
    ''' </summary>
    Private Sub subPict1Thumb(ByVal argIdx As Integer)

        If argIdx = 1 Then
            Picture01.Image = ThumbImg
            Picture01.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 2 Then
            Picture02.Image = ThumbImg
            Picture02.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 3 Then
            Picture03.Image = ThumbImg
            Picture03.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 4 Then
            Picture04.Image = ThumbImg
            Picture04.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 5 Then
            Picture05.Image = ThumbImg
            Picture05.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 6 Then
            Picture06.Image = ThumbImg
            Picture06.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 7 Then
            Picture07.Image = ThumbImg
            Picture07.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 8 Then
            Picture08.Image = ThumbImg
            Picture08.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 9 Then
            Picture09.Image = ThumbImg
            Picture09.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 10 Then
            Picture10.Image = ThumbImg
            Picture10.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 11 Then
            Picture11.Image = ThumbImg
            Picture11.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 12 Then
            Picture12.Image = ThumbImg
            Picture12.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 13 Then
            Picture13.Image = ThumbImg
            Picture13.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 14 Then
            Picture14.Image = ThumbImg
            Picture14.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 15 Then
            Picture15.Image = ThumbImg
            Picture15.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 16 Then
            Picture16.Image = ThumbImg
            Picture16.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 17 Then
            Picture17.Image = ThumbImg
            Picture17.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 18 Then
            Picture18.Image = ThumbImg
            Picture18.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 19 Then
            Picture19.Image = ThumbImg
            Picture19.SizeMode = PictureBoxSizeMode.AutoSize

        ElseIf argIdx = 20 Then
            Picture20.Image = ThumbImg
            Picture20.SizeMode = PictureBoxSizeMode.AutoSize
        End If

    End Sub

    ''' <summary>
    ''' Draws argBmp into a new 24bpp bitmap of exactly argSx by argSy with bicubic scaling, then
    ''' sizes the box to match. The box then holds only the new bitmap, not the caller's source.
    ''' </summary>
    Private Sub subPict1Hi(ByVal argIdx As Integer, ByVal argBmp As Bitmap, _
                           ByVal argSx As Integer, ByVal argSy As Integer)
        Dim bitmap1 As Bitmap
        Dim graphics1 As Graphics

        bitmap1 = New Bitmap(argSx, argSy, Imaging.PixelFormat.Format24bppRgb)
        graphics1 = Graphics.FromImage(bitmap1)
        graphics1.InterpolationMode = InterpolationMode.HighQualityBicubic
        graphics1.DrawImage(argBmp, 0, 0, argSx, argSy)
        graphics1.Dispose()
        If argIdx = 1 Then
            Picture01.Image = bitmap1
            Picture01.Width = argSx
            Picture01.Height = argSy
        ElseIf argIdx = 2 Then
            Picture02.Image = bitmap1
            Picture02.Width = argSx
            Picture02.Height = argSy
        ElseIf argIdx = 3 Then
            Picture03.Image = bitmap1
            Picture03.Width = argSx
            Picture03.Height = argSy
        ElseIf argIdx = 4 Then
            Picture04.Image = bitmap1
            Picture04.Width = argSx
            Picture04.Height = argSy
        ElseIf argIdx = 5 Then
            Picture05.Image = bitmap1
            Picture05.Width = argSx
            Picture05.Height = argSy
        ElseIf argIdx = 6 Then
            Picture06.Image = bitmap1
            Picture06.Width = argSx
            Picture06.Height = argSy
        ElseIf argIdx = 7 Then
            Picture07.Image = bitmap1
            Picture07.Width = argSx
            Picture07.Height = argSy
        ElseIf argIdx = 8 Then
            Picture08.Image = bitmap1
            Picture08.Width = argSx
            Picture08.Height = argSy
        ElseIf argIdx = 9 Then
            Picture09.Image = bitmap1
            Picture09.Width = argSx
            Picture09.Height = argSy
        ElseIf argIdx = 10 Then
            Picture10.Image = bitmap1
            Picture10.Width = argSx
            Picture10.Height = argSy
        ElseIf argIdx = 11 Then
            Picture11.Image = bitmap1
            Picture11.Width = argSx
            Picture11.Height = argSy
        ElseIf argIdx = 12 Then
            Picture12.Image = bitmap1
            Picture12.Width = argSx
            Picture12.Height = argSy
        ElseIf argIdx = 13 Then
            Picture13.Image = bitmap1
            Picture13.Width = argSx
            Picture13.Height = argSy
        ElseIf argIdx = 14 Then
            Picture14.Image = bitmap1
            Picture14.Width = argSx
            Picture14.Height = argSy
        ElseIf argIdx = 15 Then
            Picture15.Image = bitmap1
            Picture15.Width = argSx
            Picture15.Height = argSy
        ElseIf argIdx = 16 Then
            Picture16.Image = bitmap1
            Picture16.Width = argSx
            Picture16.Height = argSy
        ElseIf argIdx = 17 Then
            Picture17.Image = bitmap1
            Picture17.Width = argSx
            Picture17.Height = argSy
        ElseIf argIdx = 18 Then
            Picture18.Image = bitmap1
            Picture18.Width = argSx
            Picture18.Height = argSy
        ElseIf argIdx = 19 Then
            Picture19.Image = bitmap1
            Picture19.Width = argSx
            Picture19.Height = argSy
        ElseIf argIdx = 20 Then
            Picture20.Image = bitmap1
            Picture20.Width = argSx
            Picture20.Height = argSy
        End If

    End Sub

    ''' <summary>
    ''' Only direct children of the form are searched, as in all the lookups below. Gray 192,192,192
    ''' is the same blank state that labe_Click cycles back to.
    ''' </summary>
    Private Sub subLabBtnClr()
        Dim wNam As String

        Dim cont As System.Windows.Forms.Control
        For Each cont In Me.Controls
            If cont.GetType() Is GetType(Label) Then
                wNam = cont.Name
                If wNam.Contains("LabBtn") Then
                    cont.Text = ""
                    cont.BackColor = Drawing.Color.FromArgb(192, 192, 192)
                End If
            End If
        Next cont

    End Sub

    Private Sub ComBack_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ComBack.Click
        ' Steps back a page and floors the start at 1. For example, HyojSta 15 becomes -5 and then
        ' 1, while at 1 nothing changes.
        If 1 < HyojSta Then
            HyojSta = HyojSta - 20
            If HyojSta < 1 Then
                HyojSta = 1
            End If
            subRef22()
            ComAllDsp.PerformClick()
            LabMssg.Text = ""
        Else
            LabMssg.Text = "Back：もうない"
        End If
    End Sub

    Private Sub ComNext_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ComNext.Click
        ' Advances only when the new start still has a name. With FnamCnt 45, a start of 21 moves
        ' to 41, but a start of 41 would become 61 and is refused.
        If (HyojSta + 20) <= FnamCnt Then
            HyojSta = HyojSta + 20
            subRef22()
            ComAllDsp.PerformClick()
            LabMssg.Text = ""
        Else
            LabMssg.Text = "Next：もうない"
        End If
    End Sub

    Private Sub ComRef2_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ComRef2.Click
        Dim wSt1 As String
        Dim wLn As Integer

        wSt1 = Text00.Text
        wLn = Len(wSt1)
        ' Strips a trailing backslash except on short roots. "C:\" (length 3) is kept, and
        ' "C:\Pics\" becomes "C:\Pics".
        If 4 <= wLn Then
            If Mid(wSt1, wLn, 1) = "\" Then
                wSt1 = Mid(wSt1, 1, wLn - 1)
            End If
        End If

        FList1.Path = "\"
        myFiSel.FexCnt = 3
        myFiSel.FexStr = "*.GIF*.JPG*.BMP"
        myFiSel.FDire = wSt1

        ' myFiSel is docked to the right of this form only when it fits on the primary screen.
        ' Otherwise it keeps its own position.
        If (Me.Left + Me.Width + myFiSel.Width) <= _
           Screen.PrimaryScreen.Bounds.Width Then
            myFiSel.Top = Me.Top
            myFiSel.Left = Me.Left + Me.Width
        End If

        myFiSel.Show()

    End Sub

    ''' <summary>
    ''' Takes the folder and pattern chosen in myFiSel, relists the folder and redraws. An empty
    ''' folder string makes Mid start at 0, which raises an error and lands at L0.
    ''' </summary>
    Private Sub ComRef2G_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ComRef2G.Click
        On Error GoTo L0

        Dim wSt1 As String
        Dim wLn As Integer
        Dim iii As Integer

        wSt1 = myFiSel.FDire
        wLn = Len(wSt1)
        Debug.Print("(ComRef2G) " & wSt1)
        ' Names are later built as Text00 & name, so the folder must end in a backslash.
        If Mid(wSt1, wLn, 1) <> "\" Then
            wSt1 = wSt1 & "\"
        End If
        Text00.Text = wSt1
        FList1.Pattern = myFiSel.FPatt
        FList1.Path = myFiSel.FDire
        subRef21()
        HyojSta = 1
        wSt1 = myFiSel.LabDebug.Text
        ' If myFiSel names a file found in the table, the page starts at that file so it lands in
        ' slot 1. Otherwise the page starts at the first file.
        If wSt1 <> "" Then
            For iii = 1 To FnamCnt
                If FnamTbl(iii) = wSt1 Then
                    HyojSta = iii
                    Exit For
                End If
            Next iii
        End If

        subRef22()
        ComAllDsp.PerformClick()
        Exit Sub

L0:
        LabMssg.Text = "エラー：希望の操作にそえず"
    End Sub

    ''' <summary>
    ''' Rebuilds FnamTbl from FList1. Extensions bmp, jpg, jpeg and gif are matched
    ''' case-insensitively. Others are listed up to eight times, then a closing marker is added
    ''' once, with duplicates kept: three .txt files give "txt,txt,txt,". A name with no extension
    ''' adds an empty entry.
    ''' </summary>
    Private Sub subRef21()
        Dim ee As Integer
        Dim wCnt As Integer
        Dim wstr As String = ""
        Dim FExt As String
        Dim wNm As String

        FnamCnt = 0
        For ee = 0 To FList1.Items.Count - 1

            wNm = FList1.Items(ee)
            FExt = System.IO.Path.GetExtension(wNm)
            FExt = LCase(FExt)
            FExt = FExt.Replace(".", "")

            If FExt = "bmp" Or FExt = "jpg" Or FExt = "jpeg" Or FExt = "gif" Then

                FnamCnt = FnamCnt + 1
                FnamTbl(FnamCnt) = wNm
            Else
                wCnt = wCnt + 1
                If wCnt <= 8 Then
                    wstr = wstr & FExt & ","
                ElseIf wCnt = 9 Then
                    wstr = wstr & "以下略"
                End If
            End If

            ' The check runs after each item, so filling index 500 ends the scan.
            If FnamCnt >= 500 Then
                Exit For
            End If
        Next ee

        ' LabMssg is only overwritten when something was skipped. Otherwise it keeps its earlier
        ' text.
        If wstr <> "" Then
            LabMssg.Text = "対象外：" & wstr
        End If
    End Sub

    Private Sub subRef22()
        Dim ee, eee As Integer

        ' Fills twenty slots from HyojSta. With FnamCnt 45 and HyojSta 41, slots 1-5 get names
        ' 41-45 and slots 6-20 are blanked.
        For ee = 1 To 20
            eee = HyojSta + ee - 1
            If eee <= FnamCnt Then
                subText1(ee, FnamTbl(eee))
            Else
                subText1(ee, "")
            End If
        Next ee
    End Sub

    Private Sub ComPrnGo_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ComPrnGo.Click
        LabMssg.Text = "nop"

    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Timer1.Tick
        ' Disabling first makes the timer fire only once, after Load has returned.
        Timer1.Enabled = False
        ' A folder that cannot be listed is ignored here, so the form still comes up.
        Try
            FList1.Pattern = "*.*"
            FList1.Path = Text00.Text
            subRef21()
            HyojSta = 1
            subRef22()
            If iThumbNail = 1 Then
                ComAllDsp.PerformClick()
            End If
        Catch ex As Exception

        End Try
        ComCls.Focus()
    End Sub

    ''' <summary>
    ''' For slot labels LabBtn01..20 it cycles "" to L (-1) to R (1) and back to "" (0), storing the
    ''' value in RdirTb. It does this only when the slot holds a name. Other labels just show their
    ''' name. A suffix that is not a number makes CInt throw, which is reported.
    ''' </summary>
    Private Sub labe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim wNam As String
        Dim wNo As Integer
        Dim wStr As String

        wNam = CType(sender, Control).Name
        LabMssg.Text = wNam

        If wNam.Contains("LabBtn") = False Then
            Exit Sub
        End If

        Try
            wNo = CInt(wNam.Replace("LabBtn", ""))
            wStr = funText1(wNo)
            If wStr <> "" Then
                If CType(sender, Control).Text = "" Then
                    CType(sender, Control).BackColor = Drawing.Color.FromArgb(255, 128, 176, 176)
                    CType(sender, Control).Text = "L"
                    RdirTb(wNo) = -1
                ElseIf CType(sender, Control).Text = "L" Then
                    CType(sender, Control).BackColor = Drawing.Color.FromArgb(255, 128, 128, 192)
                    CType(sender, Control).Text = "R"
                    RdirTb(wNo) = 1
                Else
                    CType(sender, Control).BackColor = Drawing.Color.FromArgb(255, 192, 192, 192)
                    CType(sender, Control).Text = ""
                    RdirTb(wNo) = 0
                End If
            End If
        Catch ex As Exception
            LabMssg.Text = LabMssg.Text & " ﾌｧｲﾙが無いなど,ｴﾗｰ発生"
        End Try


    End Sub

    ''' <summary>
    ''' A press on a slot's name box Text01..Text20 makes it the slot of the ListCom1 menu and shows the
    ''' menu there. Text00 and TextBox1 name no slot.
    ''' </summary>
    Private Sub text_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' "Text07" gives Mid "07", which is 7. "Text00" gives 0, and "TextBox1" gives "Box1",
        ' which Val reads as 0, so both are rejected.
        Dim wNo As Integer = Val(Mid(CType(sender, Control).Name, 5))
        If wNo < 1 Or 20 < wNo Then Exit Sub

        NowIndx = wNo
        ' The menu is shown just below the pressed box.
        ListCom1.Left = CType(sender, Control).Left
        ListCom1.Top = CType(sender, Control).Bottom
        ListCom1.Visible = True
    End Sub

    ''' <summary>
    ''' A right press shows the Exif summary near the pointer. Any other button opens Stdy2Sub after
    ''' checking the scale percent. Both do nothing for an empty slot.
    ''' </summary>
    Private Sub pict_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim wNam As String
        Dim wNo As Integer
        Dim wFNam, wO1, wFP As String
        Dim iY1, iX1 As Integer

        wNam = CType(sender, Control).Name
        iX1 = CType(sender, Control).Left
        iY1 = CType(sender, Control).Top
        ' Any earlier Exif box is closed first, so at most one is shown.
        myMbox.Close()

        LabMssg.Text = wNam
        If wNam.Contains("Picture") = False Then
            Exit Sub
        End If

        Try
            wNo = CInt(wNam.Replace("Picture", ""))
            wFNam = funText1(wNo).Trim
            If wFNam = "" Then
                GoTo lbl091
            End If

            wFP = Text00.Text & wFNam
            If e.Button = Windows.Forms.MouseButtons.Right Then
                wO1 = ""
                subExfInfo(wFP, wO1)
                If wO1 = "" Then
                    wO1 = "(no Exif)"
                ElseIf wO1 = "ｴﾗｰ" Then
                    wO1 = "ReadOnlyﾌｧｲﾙの場合、" & vbCrLf & _
                          "Exif情報を取得せず" & vbCrLf & _
                          "(または,その他ｴﾗｰ)"
                End If

                myMbox.Label1.Text = wO1
                myMbox.Text = wFNam
                myMbox.Left = e.X + iX1
                myMbox.Top = e.Y + iY1 + 20
                myMbox.Show()
                myMbox.Focus()
            Else
                ' An empty TextBox1 skips the check. Text that is not a number leaves weSc at 0,
                ' so it is refused like "5", while "50" passes.
                If TextBox1.Text <> "" Then
                    Dim weSc As Single = 0
                    Try
                        weSc = CSng(TextBox1.Text)
                    Catch ex As Exception
                    End Try
                    If weSc < 10 Or 100 < weSc Then
                        Beep()
                        LabMssg.Text = "縮小率(%)は10～100であること．"
                        Exit Sub
                    End If
                End If

                wO1 = funLabBtn(wNo)
                LabMssg.Text = LabMssg.Text & "(" & wFNam & ") " & wO1
                If wFNam <> "" Then
                    ' RotDir and GazoFile must be set before ShowDialog, which blocks until
                    ' Stdy2Sub closes.
                    RotDir = RdirTb(wNo)
                    Stdy2Sub.GazoFile = Text00.Text & wFNam
                    Stdy2Sub.ShowDialog()
                End If
            End If

        Catch ex As Exception
            LabMssg.Text = "ﾌｧｲﾙが無いなど,ｴﾗｰ発生"
        End Try

lbl091:

    End Sub

    ''' <summary>
    ''' Builds a multi-line summary of the properties listed in hxbTb. Each value is read by its
    ''' type: 2 as ASCII with NULs trimmed, 3 as 16 bits, 4 as 32 bits, and 5 as a pair of 32-bit
    ''' values only when it is exactly 8 bytes. Then each label is formatted its own way. On any
    ''' failure argMoj is the error text.
    ''' </summary>
    Private Sub subExfInfo(ByVal argNam As String, ByRef argMoj As String)
        Dim sWord As Long
        Dim ieO As Integer
        Dim y1, y2 As Long
        On Error GoTo L0

        argMoj = ""

        Dim weImg As Bitmap = Bitmap.FromFile(IO.Path.GetFullPath(argNam))
        Dim iii, UB1, iCnt As Integer
        Dim wex As String
        Dim wmje, wM1, wM2, wM3 As String
        Dim wO1, wM As String
        Dim wCod As System.Text.Encoding

        iCnt = 0
        wM3 = ""
        wO1 = ""
        wM = ""
        For Each prop As Imaging.PropertyItem In weImg.PropertyItems
            wex = Hex(prop.Id)
            wM1 = ""
            For iii = 0 To hxbTb.Length - 1
                If wex = hxbTb(iii) Then
                    ieO = iii : wM1 = meiTb(iii)
                    Exit For
                End If
            Next
            ' sWord, y1 and y2 are not reset for each property, so they hold the last value read
            ' from any earlier one.
            If wM1 <> "" Then
                iCnt = iCnt + 1
                UB1 = UBound(prop.Value)
                wM2 = ""
                wmje = wM1 & "："
                If prop.Type = 1 Then
                ElseIf prop.Type = 2 Then
                    wCod = System.Text.Encoding.ASCII
                    wM2 = wCod.GetString(prop.Value)
                    wM2 = wM2.Trim(Chr(0))
                ElseIf prop.Type = 3 Then
                    sWord = BitConverter.ToInt16(prop.Value, 0)
                    wM2 = sWord.ToString
                ElseIf prop.Type = 4 Then
                    sWord = BitConverter.ToInt32(prop.Value, 0)
                    wM2 = sWord.ToString
                ElseIf prop.Type = 5 Then
                    If UB1 = 7 Then
                        y1 = BitConverter.ToInt32(prop.Value, 0)
                        y2 = BitConverter.ToInt32(prop.Value, 4)
                    End If
                End If
                ' Worked values: 1/250 gives "1/250秒", 2/1 gives "2秒", 28/10 gives "F2.8", and
                ' 50/1 gives "50mm". Long "/" gives a Double, so a zero denominator produces
                ' Infinity or NaN rather than an exception.
                If wM1 = "ｼｬｯﾀ" Then
                    If y1 < y2 Then
                        wM2 = "1/" & (y2 / y1).ToString & "秒"
                    Else
                        wM2 = (y1 / y2).ToString & "秒"
                    End If
                ElseIf wM1 = "F値 " Then
                    wM2 = "F" & (y1 / y2).ToString
                ElseIf wM1 = "焦点" Then
                    wM2 = (y1 / y2).ToString & "mm"
                ElseIf wM1 = "長辺" Then
                    wM3 = CStr(sWord)
                ElseIf wM1 = "短辺" Then
                    wO1 = CStr(sWord)
                ElseIf wM1 = "WB-M" Then
                    If sWord = 0 Then
                        wM2 = CStr(sWord) & " (Auto)"
                    Else
                        wM2 = CStr(sWord) & " (Manual)"
                    End If
                ElseIf ieO >= 8 Then
                    If sWord = 0 Then
                        wM2 = "標準"
                    ElseIf sWord = 1 Then
                        wM2 = "弱"
                    ElseIf sWord = 2 Then
                        wM2 = "強"
                    Else
                        wM2 = sWord.ToString
                    End If
                End If

                ' The two edge entries are kept aside and added as one size line at the end, not
                ' as their own lines.
                If wM1.Contains("辺") Then
                Else
                    wM = wM & wmje & wM2 & vbCrLf
                End If
            End If
        Next prop
        ' Also reached when the only matches were the two edge entries. The pixel size then comes
        ' from the bitmap.
        If wM = "" Then     ';calced-thumbnail
            wM = "(No Exif)" & vbCrLf & _
                 "size: " & weImg.Width & "×" & weImg.Height
        End If

        weImg.Dispose()

        ' The size line is added only when both edges were found.
        If wM3 <> "" And wO1 <> "" Then         ';size:
            wM = wM & "ｻｲｽﾞ：" & wM3 & "×" & wO1
        End If
        argMoj = wM

        Exit Sub
L0:
        argMoj = "ｴﾗｰ"
        If weImg IsNot Nothing Then weImg.Dispose()
    End Sub

    Private Sub StdyFrm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' ButtAnime shows stdy3sub and minimizes this form. Coming back to this form closes and
        ' disposes stdy3sub.
        If stdy3sub.Visible = True Then
            stdy3sub.Close()
            stdy3sub.Dispose()
        End If
    End Sub

    Private Sub StdyFrm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Dim sw1 As IO.StreamWriter
        ' Overwrites the ini with five lines in the order Load reads them. Load uses only the
        ' first character or the first space-separated token, so the notes after each value are
        ' ignored. The same Default encoding is used both ways.
        sw1 = New IO.StreamWriter(StrtFldr & "\PhAlba.ini", False, System.Text.Encoding.Default)

        sw1.Write(Text00.Text & vbCrLf)
        sw1.Write(Stdy2Sub.kHeight & " ←画像表示Formｻｲｽﾞ：TaskBar出すか" & vbCrLf)
        sw1.Write(iThumbNail & " ←MainFormでｻﾑﾈｲﾙ初期表示するか" & vbCrLf)
        sw1.Write(VScale.ToString("0.000") & " ←回転初期表示：縦ｻｲｽﾞ計算係数" & vbCrLf)
        sw1.Write(Stdy2Sub.kMauLef & " ←画像Form：ﾏｳｽ左ﾎﾞﾀﾝで戻る(1:yes,0:no)" & vbCrLf)
        sw1.Close()

        If stdy3sub.Visible = True Then
            stdy3sub.Close()
        End If

    End Sub

    ''' <summary>
    ''' Wires pict_MouseDown, labe_Click and text_MouseDown to every PictureBox, Label and TextBox by type. On Error Resume
    ''' Next lets a missing or short ini keep the defaults.
    ''' </summary>
    Private Sub StdyFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If PhAlba.ini is missing, the reader is never made. ReadLine then fails and leaves wSr
        ' Nothing, the loop exits, and iYYY 0 brings in the defaults below.
        On Error Resume Next

        ' Exact type checks mean subclasses of these controls are not wired. Controls inside
        ' containers are not wired either.
        For Each cont As Control In Me.Controls
            If cont.GetType() Is GetType(Windows.Forms.PictureBox) Then
                AddHandler CType(cont, PictureBox).MouseDown, AddressOf pict_MouseDown

            ElseIf cont.GetType() Is GetType(Windows.Forms.Label) Then
                AddHandler CType(cont, Label).Click, AddressOf labe_Click
            ElseIf cont.GetType() Is GetType(Windows.Forms.TextBox) Then
                AddHandler CType(cont, TextBox).MouseDown, AddressOf text_MouseDown
            End If
        Next cont

        'LF-change-line:vbLf(10 decimal)
        'CR-return-cursor-head:vbCr(13 decimal)
        Dim weY As Integer
        Dim weM As Integer
        Dim weYMD As String

        Dim wnymd As Date = Date.Today
        weY = wnymd.Year
        weM = wnymd.Month
        ' The title gets today's date appended as yyyyMMdd.
        weYMD = weY.ToString & weM.ToString("00") & wnymd.Day.ToString("00")
        Me.Text = Me.Text & " " & weYMD

        ' The form closes when the current year-and-month value is past the fixed limit.
        If 201603 < (weY * 100 + weM) Then
            MsgBox("over the Time-Limit")
            Me.Close()
            Exit Sub
        End If

        Me.Left = 0
        Me.Top = 0
        ComRef2G.Left = Picture01.Left
        ComRef2G.Top = Picture01.Top

        Text00.Text = "C:\"
        ' The ini is found through the current directory at startup, not through the program's own
        ' folder.
        StrtFldr = CurDir()

        Dim sr1 As IO.StreamReader
        Dim wSr As String
        Dim wStb() As String
        Dim iYYY As Integer
        Dim iyi As Integer

        iYYY = 0
        sr1 = New IO.StreamReader(StrtFldr & "\PhAlba.ini", System.Text.Encoding.Default)

        Do
            wSr = sr1.ReadLine()
            If wSr Is Nothing Then
                Exit Do
            End If
            iYYY = iYYY + 1
            wStb = wSr.Split(" "c)
            If iYYY = 1 Then
                Text00.Text = wSr
            ElseIf iYYY = 2 Then
                If Mid(wSr, 1, 1) = "1" Then
                    Stdy2Sub.kHeight = 1
                End If
            ElseIf iYYY = 3 Then
                If Mid(wSr, 1, 1) = "1" Then
                    iThumbNail = 1
                End If
            ElseIf iYYY = 4 Then
                VScale = CSng(wStb(0))
            ElseIf iYYY = 5 Then
                Stdy2Sub.kMauLef = CInt(wStb(0))
                If Stdy2Sub.kMauLef = 1 Then
                    myFiSel.CheckBox1.Checked = True
                Else
                    myFiSel.CheckBox1.Checked = False
                End If
            End If
        Loop
        sr1.Close()

        ' With fewer than five lines, the left-button option defaults to on.
        If iYYY < 5 Then
            myFiSel.CheckBox1.Checked = True
            Stdy2Sub.kMauLef = 1
        End If

        CpFldr = Text00.Text
        ' A missing value (0) becomes 0.9, 0.3 becomes 0.5, and 2 becomes 1.5.
        If VScale = 0 Then
            VScale = 0.9
        End If
        If VScale < 0.5 Then
            VScale = 0.5
        End If
        If 1.5 < VScale Then
            VScale = 1.5
        End If

        ' The order matters: the menu handler treats index 0 as copy and index 1 as move.
        ListCom1.Items.Add("Copy File to anyFolder")
        ListCom1.Items.Add("Move File to DustBox")
        ' -1 means that the first real pick raises SelectedIndexChanged.
        ListCom1.SelectedIndex = -1

        LabMssg.Text = "cur=" & StrtFldr & " mau" & Stdy2Sub.kMauLef

        For iyi = 1 To 20
            subText1(iyi, "")
        Next iyi

        ix = Picture01.Width
        iy = Picture01.Height

        ' ComRef2 only prepares myFiSel. The first listing comes from the timer once Load has
        ' finished.
        ComRef2.PerformClick()
        Timer1.Enabled = True
    End Sub

    Private Sub StdyFrm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' A press on the bare form hides the slot menu and clears the message.
        ListCom1.Visible = False
        LabMssg.Text = ""
    End Sub

    Private Sub StdyFrm_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        Debug.Print("_SizeChanged")
        ' Any size change, minimizing included, closes the file selector.
        myFiSel.Close()
    End Sub

    '=========================================
    Private Sub ListCom1_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ListCom1.SelectedIndexChanged

        ' Resume Next lets Dir and MkDir failures pass. FileCopy and Rename are checked through
        ' Err.Number after Err.Clear.
        On Error Resume Next
        Dim wFpat1, wFpat2, wFcheck As String

        ' Resetting SelectedIndex to -1 at the end re-enters this handler, which returns here.
        If ListCom1.SelectedIndex = -1 Then Exit Sub
        LabMssg.Text = ""
        ListCom1.Visible = False

        If NowIndx < 1 Or 20 < NowIndx Then
            MsgBox("対象不明のため処理せず。")
            GoTo lbl099
        End If

        If funText1(NowIndx) = "" Then
            MsgBox("空データ：無処理。")
            GoTo lbl099
        End If

        If ListCom1.SelectedIndex = 0 Then      ';CopyBox
            ' An existing file of the same name in CopyBox blocks the copy. The box folder is
            ' created under the current folder on first use.
            wFcheck = Dir(Text00.Text & "CopyBox\" & funText1(NowIndx), FileAttribute.Normal)
            If wFcheck <> "" Then
                LabMssg.Text = "(CopyBox)に同名ファイル有るので、Moveできません。"
                MsgBox(LabMssg.Text)
                GoTo lbl099
            End If
            wFpat1 = Text00.Text & "CopyBox\" & funText1(NowIndx)
            wFcheck = Dir(Text00.Text & "CopyBox", FileAttribute.Directory)
            If wFcheck = "" Then
                MkDir(Text00.Text & "CopyBox")
            End If
            Err.Clear()
            FileCopy(Text00.Text & funText1(NowIndx), wFpat1)
            If Err.Number <> 0 Then
                MsgBox(Err.Description)
                GoTo lbl099
            End If
            LabMssg.Text = funText1(NowIndx) & "：(" & wFpat1 & ")へCopyした。"
            MsgBox(LabMssg.Text)
            CpFldr = wFpat1

        ElseIf ListCom1.SelectedIndex = 1 Then      ';DustBox
            ' The same-name check applies to DustBox before the move.
            wFcheck = Dir(Text00.Text & "DustBox\" & funText1(NowIndx), FileAttribute.Normal)
            If wFcheck <> "" Then
                LabMssg.Text = "(DustBox)に同名ファイル有るので、Moveできません。"
                MsgBox(LabMssg.Text)
                GoTo lbl099
            End If
            wFpat2 = funText1(NowIndx)
            ' The slot's name and picture are cleared before the rename. If the rename fails, the
            ' file stays put and the slot stays empty until the page is relisted.
            subText1(NowIndx, "")
            subPicture1Cls(NowIndx)


            wFcheck = Dir(Text00.Text & "DustBox", FileAttribute.Directory)
            If wFcheck = "" Then
                MkDir(Text00.Text & "DustBox")
            End If
            Err.Clear()
            Rename(Text00.Text & wFpat2, Text00.Text & "DustBox\" & wFpat2)
            If Err.Number <> 0 Then
                MsgBox(Err.Description)
                GoTo lbl099
            End If
            LabMssg.Text = wFpat2 & "を(" & Text00.Text & "DustBox)へMoveした。"
            MsgBox(LabMssg.Text)
        End If

lbl099:
        ' Resetting NowIndx means a later pick without a new press on a name box is refused as
        ' unknown.
        NowIndx = 0
        ListCom1.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' Maps a slot index to its box. Any other index does nothing.
    ''' </summary>
    Private Sub subPicture1Cls(ByVal argii As Integer)
        If argii = 1 Then
            subPict1Cls(Picture01)
        ElseIf argii = 2 Then
            subPict1Cls(Picture02)
        ElseIf argii = 3 Then
            subPict1Cls(Picture03)
        ElseIf argii = 4 Then
            subPict1Cls(Picture04)
        ElseIf argii = 5 Then
            subPict1Cls(Picture05)
        ElseIf argii = 6 Then
            subPict1Cls(Picture06)
        ElseIf argii = 7 Then
            subPict1Cls(Picture07)
        ElseIf argii = 8 Then
            subPict1Cls(Picture08)
        ElseIf argii = 9 Then
            subPict1Cls(Picture09)
        ElseIf argii = 10 Then
            subPict1Cls(Picture10)
        ElseIf argii = 11 Then
            subPict1Cls(Picture11)
        ElseIf argii = 12 Then
            subPict1Cls(Picture12)
        ElseIf argii = 13 Then
            subPict1Cls(Picture13)
        ElseIf argii = 14 Then
            subPict1Cls(Picture14)
        ElseIf argii = 15 Then
            subPict1Cls(Picture15)
        ElseIf argii = 16 Then
            subPict1Cls(Picture16)
        ElseIf argii = 17 Then
            subPict1Cls(Picture17)
        ElseIf argii = 18 Then
            subPict1Cls(Picture18)
        ElseIf argii = 19 Then
            subPict1Cls(Picture19)
        ElseIf argii = 20 Then
            subPict1Cls(Picture20)
        End If

    End Sub

    ''' <summary>
    ''' Finds the label whose name minus "LabBtn" equals the two-digit index, so 5 looks for
    ''' LabBtn05. It returns "" when there is none.
    ''' </summary>
    Private Function funLabBtn(ByVal argii As Integer) As String
        Dim wIdx As String = argii.ToString("00")
        Dim wNam, wSt1 As String
        funLabBtn = ""

        Dim cont As System.Windows.Forms.Control
        For Each cont In Me.Controls
            If cont.GetType() Is GetType(System.Windows.Forms.Label) Then
                wNam = cont.Name
                wSt1 = wNam.Replace("LabBtn", "")
                If wSt1 = wIdx Then
                    funLabBtn = cont.Text
                    GoTo lbl091
                End If
            End If
        Next cont

lbl091:
    End Function

    ''' <summary>
    ''' Slot index 7 reads Text07, and 0 reads Text00, the folder box. TextBox1 never matches
    ''' because it leaves "Box1". An index of 100 or more gives three digits and returns "".
    ''' </summary>
    Private Function funText1(ByVal argii As Integer) As String
        Dim wItemIdx2 As String = argii.ToString("00")
        Dim wNam, wSt1 As String
        funText1 = ""
        Dim cont As System.Windows.Forms.Control
        For Each cont In Me.Controls
            If cont.GetType() Is GetType(System.Windows.Forms.TextBox) Then
                wNam = cont.Name
                wSt1 = wNam.Replace("Text", "")
                If wSt1 = wItemIdx2 Then
                    funText1 = cont.Text
                    GoTo lbl091
                End If
            End If
        Next cont

lbl091:
    End Function

    ''' <summary>
    ''' Same lookup as funText1, but it writes. With no matching box nothing changes.
    ''' </summary>
    Private Sub subText1(ByVal argIdx As Integer, ByVal argStr As String)
        Dim wItemIdx2 As String = argIdx.ToString("00")
        Dim wNam, wSt1 As String
        Dim cont As System.Windows.Forms.Control
        For Each cont In Me.Controls
            If cont.GetType() Is GetType(System.Windows.Forms.TextBox) Then
                wNam = cont.Name
                wSt1 = wNam.Replace("Text", "")
                If wSt1 = wItemIdx2 Then
                    cont.Text = argStr
                    Exit Sub
                End If
            End If
        Next cont
    End Sub


    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Any edit of the percent box unchecks Check1, except while Check1's own handler is
        ' clearing it.
        If Chk1Ach = 1 Then
            Check1.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
    End Sub

    Private Sub ButtAnime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtAnime.Click
        ' The Activated handler closes stdy3sub once this form is active again.
        stdy3sub.Show()
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class

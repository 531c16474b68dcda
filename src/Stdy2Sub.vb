Option Strict Off
Option Explicit On

Friend Class Stdy2Sub
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Path of the image; Load closes the form at once when no file exists there.
	''' </summary>
	Public GazoFile As String
	''' <summary>
	''' When nonzero, a fit-to-window ratio is forced to at least 1.5 and rounded to a whole number
	''' above that.
	''' </summary>
	Public kHyojSyu As Integer
	''' <summary>
	''' When nonzero, an enlarged form stops 30 pixels short of the screen height.
	''' </summary>
	Public kHeight As Integer
	''' <summary>
	''' 1 selects HighQualityBicubic scaling; any other value selects High.
	''' </summary>
	Public kHiQualy As Integer
	''' <summary>
	''' 0: left button picks RGB and drags, middle closes. 1: the two roles are swapped.
	''' </summary>
	Public kMauLef As Integer
	
	
	''' <summary>
	''' Raised on each Load; the mouse-hint label is shown only while it is 10 or less.
	''' </summary>
	Private SubFrmCnt As Integer = 0
	''' <summary>
	''' Zero until the first Load stores the designer size, which also keeps the menu items from
	''' being added twice.
	''' </summary>
	Private MeSizx As Integer
	Private MeSizy As Integer
	Private TheImg As System.Drawing.Image
	Private ImagSx As Integer
	Private ImagSy As Integer
	Private BaseX As Integer
	Private BaseY As Integer
	''' <summary>
	''' 0 while the unscaled original is shown; subRotImg does nothing in that state.
	''' </summary>
	Private kSyksyo As Integer
	Private kRotFlg As Integer
	''' <summary>
	''' 1 when the read-write open succeeded, 0 when the read-only fallback was used.
	''' </summary>
	Private kReaded As Integer
	''' <summary>
	''' The bitmap now on screen; RGB picks and the histogram sample it in picture-box coordinates.
	''' </summary>
	Private tempBmp As System.Drawing.Bitmap
	''' <summary>
	''' Set to 1 by a left press on the picture; in left-button mode, dragging needs it.
	''' </summary>
	Private CanDrag As Integer
	
	Private Sub Stdy2Sub_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		' If the form closes before an image was read, TheImg is Nothing and Dispose throws; the
		' empty Catch absorbs that.
		Try
			tempBmp = Nothing
			Pict2.Image = Nothing
			TheImg.Dispose()
			TheImg = Nothing
		Catch IgnoreErr As Exception 
		End Try
		myMbox.Close()
		CanDrag = 0
	End Sub
	
	Private Sub Stdy2Sub_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Cursor = Cursors.WaitCursor
		
		SubFrmCnt = SubFrmCnt + 1
		Debug.Print("(stdy2sub.Load)Cnt=" & CStr(SubFrmCnt) & " kHiQu=" & CStr(kHiQualy) & " CanDrag=" & CanDrag.ToString)
		CanDrag = 0
		
		' The item order is the index mapping used by ListCom_SelectedIndexChanged: 0 original,
		' 1–6 zooms, 7–8 rotations, 9 histogram, 10 close.
		If MeSizx = 0 Then 'Form(1OO%)ｻｲｽﾞの保存
			MeSizx = Me.Width
			MeSizy = Me.Height
			'印刷用と合わせて
			ListCom.Items.Add("等倍")
			ListCom.Items.Add("66.7％")
			ListCom.Items.Add("50％")
			ListCom.Items.Add("33.3％")
			ListCom.Items.Add("25％")
			ListCom.Items.Add("16.7％")
			ListCom.Items.Add("12.5％")
			ListCom.Items.Add("-90度rot")
			ListCom.Items.Add("+90度rot")
			ListCom.Items.Add("ﾋｽﾄｸﾞﾗﾑ")
			ListCom.Items.Add("戻る")
		End If
		'Form(1OO%)ｻｲｽﾞに戻しておく
		Me.Width = MeSizx
		Me.Height = MeSizy
		Err.Clear() 
		If Not System.IO.File.Exists(GazoFile) Then 
			MsgBox("(Stdy2Sub) 画像ファイルが無い！")
			Me.Cursor = Cursors.Default
			Me.Close()
			Exit Sub
		Else 
			
			kReaded = 0
			Try
				' This constructor asks for read and write access, so a read-only file fails here.
				' It is then opened for reading only below, and the title is marked ReadOnly.
				' The picture is copied while its stream is open, so it stays drawable once the stream closes.
				Using fs As New System.IO.FileStream(GazoFile, System.IO.FileMode.Open), img As Image = System.Drawing.Image.FromStream(fs)
					TheImg = New Bitmap(img)
					fs.Close()
				End Using
				kReaded = 1
			Catch ex As Exception 
			End Try
			' This second attempt has no Try, so a file that can't be opened even for reading
			' raises out of Load.
			If kReaded = 0 Then 
				Using fs As New System.IO.FileStream(GazoFile, System.IO.FileMode.Open, System.IO.FileAccess.Read), img As Image = System.Drawing.Image.FromStream(fs)
					TheImg = New Bitmap(img)
				End Using
				Me.Text = Me.Text & " ←ReadOnly"
			End If
			
			ImagSx = TheImg.Width
			ImagSy = TheImg.Height
			
			Pict2.Visible = False 
			
			Dim comY As Integer
			comY = 23
			' If the image plus a 10-pixel margin does not fit, the form takes the whole primary
			' screen at the top-left corner; comY leaves room above the picture area.
			If (ImagSx + 10) > Me.Width Or (ImagSy + 10) > (Me.Height - comY) Then 
				Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
				If kHeight = 0 Then 
					Me.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
				Else 
					Me.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 30
				End If
				Me.Top = 0
				Me.Left = 0
			End If
			
			kRotFlg = 0
			Dim wdX, wdY As Integer
			Dim sclRto As Single
			' Usable picture area: 8 pixels narrower and 27 pixels shorter than the form.
			wdX = Me.Width - 8
			wdY = Me.Height - comY - 4
			sclRto = 0 
			Dim ComTxt As String
			Dim TxtScaleX, TxtScaleY As Integer
			Dim intGx, intGy As Integer
			ComTxt = StdyFrm.TextBox1.Text
			Try
				' sclRto is a shrink divisor: "50" gives 2, "100" gives 1. Non-numeric text leaves
				' it 0, and "0" gives infinity; both fall through to the fit test.
				If ComTxt <> "" Then sclRto = CSng(100 / CSng(ComTxt))
			Catch IgnoreErr As Exception 
			End Try
			' At 100% the requested rotation is cleared on StdyFrm itself.
			If sclRto = 1 Then StdyFrm.RotDir = 0
			'TxtScaleX,TxtScaleY 上下左右比率,(回転補正後)
			If StdyFrm.RotDir = 0 Then 
				TxtScaleX = ImagSx
				TxtScaleY = ImagSy
			Else 
				TxtScaleX = ImagSy
				TxtScaleY = ImagSx * StdyFrm.VScale
			End If
			' Only a typed "100" reaches here: the original at full size, with kSyksyo 1 so the
			' title reads "100%", which later blocks rotation.
			If sclRto = 1 Then 
				kSyksyo = 1
				intGx = ImagSx
				intGy = ImagSy
				Pict2.Image = TheImg 
				Pict2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize 
			ElseIf sclRto > 1 And sclRto <= 10 Then 
				kSyksyo = 1
				'上下各々 1/sclRto にする.
				intGx = ImagSx / sclRto
				intGy = ImagSy / sclRto
				Dim miniBmp As Bitmap
				Dim miniGrafic As Graphics
				miniBmp = New Bitmap(intGx, intGy, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
				miniGrafic = Graphics.FromImage(miniBmp)
				If kHiQualy = 1 Then 
					miniGrafic.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
				Else 
					miniGrafic.InterpolationMode = Drawing2D.InterpolationMode.High
				End If
				miniGrafic.Clear(Me.BackColor)
				miniGrafic.DrawImage(TheImg, 0, 0, intGx, intGy)
				miniGrafic.Dispose()
				Pict2.Image = miniBmp
				Pict2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize 
				
			ElseIf TxtScaleX > wdX Or TxtScaleY > wdY Then 
				kSyksyo = 1
				Dim WRt, HRt As Single
				Dim miniBmp, miniBmp2 As Bitmap
				Dim miniGrafic, miniGrafic2 As Graphics
				WRt = CSng(TxtScaleX / (wdX - 8))
				HRt = CSng(TxtScaleY / (wdY - 8))
				If HRt < WRt Then sclRto = WRt Else sclRto = HRt
				If kHyojSyu <> 0 Then 
					' A fractional ratio is rounded up by the +0.5: 2.87 becomes CShort(3.37) = 3,
					' giving 1333×1000.
					If sclRto < 1.5 Then sclRto = 1.5 Else sclRto = CShort(sclRto + 0.5)
				End If
				intGx = ImagSx / sclRto
				intGy = ImagSy / sclRto
				If kHiQualy = 1 Then 
					miniBmp2 = New Bitmap(intGx, intGy, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
					miniGrafic2 = Graphics.FromImage(miniBmp2)
					miniGrafic2.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
					miniGrafic2.Clear(Me.BackColor)
					miniGrafic2.DrawImage(TheImg, 0, 0, intGx, intGy)
					miniGrafic2.Dispose()
					Pict2.Image = miniBmp2
					Pict2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize 
					
				Else
					miniBmp = New Bitmap(intGx, intGy, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
					miniGrafic = Graphics.FromImage(miniBmp)
					miniGrafic.InterpolationMode = Drawing2D.InterpolationMode.High
					miniGrafic.Clear(Me.BackColor)
					miniGrafic.DrawImage(TheImg, 0, 0, intGx, intGy)
					miniGrafic.Dispose()
					Pict2.Image = miniBmp
					Pict2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize 
				End If
			Else 
				
				' The image fits, so the original is shown unscaled and any rotation request is
				' ignored.
				sclRto = 1
				kSyksyo = 0
				Pict2.Image = TheImg 
				Pict2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize 
				
			End If
			
			' Rotation turns the already scaled bitmap, never TheImg.
			If StdyFrm.RotDir <> 0 Then 
				If StdyFrm.RotDir = -1 Then 
					Call subRotImg(-1)
					kRotFlg = -1
				Else 
					Call subRotImg(1)
					kRotFlg = 1
				End If
			End If
			
			Dim strRec As String 
			If kSyksyo = 0 Then
				strRec = "等倍"
			Else
				' Ratio 2 gives "50.0", and dropping the first ".0" leaves "50%"; ratio 3 gives
				' "33.3%" unchanged.
				strRec = (1 / sclRto * 100).ToString("0.0")
				strRec = Replace(strRec, ".0", "", 1, 1) & "%"
			End If
			Me.Text = GazoFile & " (" & CStr(ImagSx) & "×" & CStr(ImagSy) & ") " & strRec
			
			
			Pict2.Visible = True 
			Dim wdChkY, wdChkX As Integer
			' An image larger than the area gets a negative offset, so it stays centred with its
			' edges cut off.
			wdChkX = (wdX - Pict2.Width) / 2
			wdChkY = (wdY - Pict2.Height) / 2
			Pict2.Left = wdChkX
			Pict2.Top = wdChkY
			tempBmp = Pict2.Image
			
			Me.Cursor = Cursors.Default
			' The " ←ReadOnly" mark added earlier was lost when the title was rebuilt. It is
			' appended again in the exact form that the menu handler strips out.
			If kReaded = 0 Then Me.Text = Me.Text & "   (--ReadOnly)"
			' Only the typed-100% case sets both values, so the timer's note replaces the mouse
			' hints there.
			If kSyksyo = 1 And sclRto = 1 Then 
				Timer1.Enabled = True
			ElseIf SubFrmCnt <= 10 Then 
				If kMauLef = 0 Then 
					Label1.Text = "ﾏｳｽ左ﾎﾞﾀﾝ：RGB値_Drag" & vbCrLf & "ﾏｳｽ中ﾎﾞﾀﾝ：戻る" & vbCrLf & "ﾏｳｽ右ﾎﾞﾀﾝ：ﾒﾆｭ表示"
				Else
					Label1.Text = "ﾏｳｽ左ﾎﾞﾀﾝ：戻る" & vbCrLf & "ﾏｳｽ中ﾎﾞﾀﾝ：RGB値_Drag" & vbCrLf & "ﾏｳｽ右ﾎﾞﾀﾝ：ﾒﾆｭ表示"
				End If
				Label1.Visible = True
			End If
			ListCom.Visible = False 
			
		End If
	End Sub
	
	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		' Disabled at once, so the note is drawn a single time.
		Timer1.Enabled = False
		Call subDrText("100%は元画像表示")
	End Sub
	
	Private Sub Stdy2Sub_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
		' Integer-dividing the MouseButtons flags gives Left 1, Right 2, Middle 4.
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		
		' Clicks are ignored while the owning StdyFrm is minimized.
		If StdyFrm.WindowState = System.Windows.Forms.FormWindowState.Minimized Then Exit Sub
		
		If Button = 1 Then 
			If kMauLef = 1 Then Me.Close()
			ListCom.Visible = False 
		ElseIf Button = 2 Then 
			ListCom.Top = CInt(Y)
			ListCom.Left = CInt(X)
			ListCom.Visible = True 
		ElseIf Button = 4 Then 
			If kMauLef = 0 Then Me.Close()
		End If
		
		Label1.Visible = False 
	End Sub
	
	''' <summary>
	''' e.X and e.Y are relative to Pict2; with AutoSize on, they equal pixel coordinates in
	''' tempBmp.
	''' </summary>
	Private Sub Pict2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pict2.MouseDown
		If e.Button = Windows.Forms.MouseButtons.Left Then 
			If CanDrag = 0 Then CanDrag = 1
			If kMauLef = 0 Then 
				BaseX = e.X
				BaseY = e.Y
				ListCom.Visible = False 
				Call subGetRgb(e.X, e.Y)
			Else 
				Me.Close()
			End If
		ElseIf e.Button = Windows.Forms.MouseButtons.Right Then 
			' The menu is placed in form coordinates, so the picture's own offset is added.
			ListCom.Top = Pict2.Top + e.Y
			ListCom.Left = Pict2.Left + e.X
			ListCom.Visible = True 
		ElseIf e.Button = Windows.Forms.MouseButtons.Middle Then 
			If kMauLef = 0 Then 
				Me.Close()
			Else
				BaseX = e.X
				BaseY = e.Y
				ListCom.Visible = False 
				Call subGetRgb(e.X, e.Y) 
			End If
		End If
		Label1.Visible = False 
	End Sub
	
	''' <summary>
	''' BaseX and BaseY are never updated during a drag. Because e is measured inside the moving
	''' box, shifting it by (e − Base) keeps the grabbed pixel under the cursor.
	''' </summary>
	Private Sub Pict2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pict2.MouseMove
		
		If kMauLef = 0 Then 
			If CanDrag <> 1 Then Exit Sub
			If e.Button = Windows.Forms.MouseButtons.Left Then 
				Pict2.Top = Pict2.Top + (e.Y - BaseY)
				Pict2.Left = Pict2.Left + (e.X - BaseX)
			End If
		Else
			If e.Button = Windows.Forms.MouseButtons.Middle Then 
				Pict2.Top = Pict2.Top + (e.Y - BaseY)
				Pict2.Left = Pict2.Left + (e.X - BaseX)
			End If
		End If
	End Sub
	
	Private Sub ListCom_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListCom.SelectedIndexChanged
		Dim intCenter As Integer
		On Error GoTo L0
		Dim Index As Integer = ListCom.SelectedIndex
		Dim wTitle As String
		Dim strBuff() As String
		
		If Index = -1 Then Exit Sub
		
		ListCom.Visible = False 
		' Resetting the selection fires this handler again with −1, which the guard above returns
		' from.
		ListCom.SelectedIndex = -1
		
		' The read-only marker is dropped so that the last word is the zoom label.
		wTitle = Replace(Me.Text, "   (--ReadOnly)", "")
		strBuff = wTitle.Split(New Char() {" "c})
		
		If Index = 0 Then 
			kSyksyo = 0
		ElseIf (1 <= Index And Index <= 6) Then 
			kSyksyo = 1
		ElseIf (7 <= Index And Index <= 8) Then 
			' Rotation is refused while the original is shown or when the title label reads
			' "100%".
			If kSyksyo = 0 Or strBuff(UBound(strBuff)) = "100%" Then 
				MsgBox("等倍か100%のとき回転不可")
				Exit Sub
			End If
		End If
		
		' Wipes any histogram or note drawn straight onto the form.
		Call subFrmClr()
		
		Dim intGx, intGy As Integer
		
		Dim sntTxt As String
		sntTxt = ""
		If Index = 0 Then
			sntTxt = "等倍"
			Me.Pict2.Visible = False 
			Me.Pict2.Image = Me.TheImg
			Me.Pict2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize 
			
			' Only when the image overflows in both directions is it pinned at 0,0 rather than
			' centred.
			If (ImagSx > Me.ClientRectangle.Width) And (ImagSy > (Me.ClientRectangle.Height)) Then 'ｲﾒｰｼﾞｻｲｽﾞがForm内にあればBypass
				intCenter = 0
				Me.Pict2.Left = 0 
				Me.Pict2.Top = 0
			Else
				intCenter = 1
			End If
			' The original is shown without rotation, so the net turn starts again from 0.
			kRotFlg = 0
		ElseIf Index = 1 Then
			sntTxt = "66.7%"
			Me.Pict2.Visible = False 
			' E.g. 1000×800 becomes 667×533 after rounding to Integer.
			intGx = ImagSx * 0.6666667
			intGy = ImagSy * 0.6666667
			If kHiQualy = 1 Then 
				Dim miniBmp2 As Bitmap
				Dim miniGrafic2 As Graphics
				miniBmp2 = New Bitmap(intGx, intGy, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
				miniGrafic2 = Graphics.FromImage(miniBmp2)
				miniGrafic2.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
				miniGrafic2.Clear(Me.BackColor)
				miniGrafic2.DrawImage(Me.TheImg, 0, 0, intGx, intGy)
				miniGrafic2.Dispose()
				Me.Pict2.Image = miniBmp2
				Me.Pict2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize 
			Else 
				Dim miniBmp As Bitmap
				Dim miniGrafic As Graphics
				miniBmp = New Bitmap(intGx, intGy, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
				miniGrafic = Graphics.FromImage(miniBmp)
				miniGrafic.InterpolationMode = Drawing2D.InterpolationMode.High
				miniGrafic.Clear(Me.BackColor)
				miniGrafic.DrawImage(Me.TheImg, 0, 0, intGx, intGy)
				miniGrafic.Dispose()
				Me.Pict2.Image = miniBmp
				Me.Pict2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize 
			End If
			intCenter = 1
		ElseIf Index = 2 Then
			sntTxt = "50%"
			Me.Pict2.Visible = False 
			intGx = ImagSx * 0.5
			intGy = ImagSy * 0.5
			Dim miniBmp As Bitmap
			Dim miniGrafic As Graphics
			miniBmp = New Bitmap(intGx, intGy, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
			miniGrafic = Graphics.FromImage(miniBmp)
			If kHiQualy = 1 Then 
				miniGrafic.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
			Else
				miniGrafic.InterpolationMode = Drawing2D.InterpolationMode.High
			End If
			miniGrafic.Clear(Me.BackColor)
			miniGrafic.DrawImage(Me.TheImg, 0, 0, intGx, intGy)
			miniGrafic.Dispose()
			Me.Pict2.Image = miniBmp
			Me.Pict2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize 
			intCenter = 1
		ElseIf Index = 3 Then
			sntTxt = "33.3%"
			Me.Pict2.Visible = False 
			intGx = ImagSx * 0.3333333
			intGy = ImagSy * 0.3333333
			Dim miniBmp As Bitmap
			Dim miniGrafic As Graphics
			miniBmp = New Bitmap(intGx, intGy, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
			miniGrafic = Graphics.FromImage(miniBmp)
			If kHiQualy = 1 Then 
				miniGrafic.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
			Else
				miniGrafic.InterpolationMode = Drawing2D.InterpolationMode.High
			End If
			miniGrafic.Clear(Me.BackColor)
			miniGrafic.DrawImage(Me.TheImg, 0, 0, intGx, intGy)
			miniGrafic.Dispose()
			Me.Pict2.Image = miniBmp
			Me.Pict2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize 
			intCenter = 1
		ElseIf Index = 4 Then
			sntTxt = "25%"
			Me.Pict2.Visible = False 
			intGx = ImagSx * 0.25
			intGy = ImagSy * 0.25
			Dim miniBmp As Bitmap
			Dim miniGrafic As Graphics
			miniBmp = New Bitmap(intGx, intGy, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
			miniGrafic = Graphics.FromImage(miniBmp)
			If kHiQualy = 1 Then 
				miniGrafic.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
			Else
				miniGrafic.InterpolationMode = Drawing2D.InterpolationMode.High
			End If
			miniGrafic.Clear(Me.BackColor)
			miniGrafic.DrawImage(Me.TheImg, 0, 0, intGx, intGy)
			miniGrafic.Dispose()
			Me.Pict2.Image = miniBmp
			Me.Pict2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize 
			intCenter = 1
		ElseIf Index = 5 Then 
			sntTxt = "16.7%"
			Me.Pict2.Visible = False 
			intGx = ImagSx * 0.1666666
			intGy = ImagSy * 0.1666666
			Dim miniBmp As Bitmap
			Dim miniGrafic As Graphics
			miniBmp = New Bitmap(intGx, intGy, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
			miniGrafic = Graphics.FromImage(miniBmp)
			If kHiQualy = 1 Then 
				miniGrafic.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
			Else
				miniGrafic.InterpolationMode = Drawing2D.InterpolationMode.High
			End If
			miniGrafic.Clear(Me.BackColor)
			miniGrafic.DrawImage(Me.TheImg, 0, 0, intGx, intGy)
			miniGrafic.Dispose()
			Me.Pict2.Image = miniBmp
			Me.Pict2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize 
			intCenter = 1
		ElseIf Index = 6 Then 
			sntTxt = "12.5%"
			Me.Pict2.Visible = False 
			intGx = ImagSx * 0.125
			intGy = ImagSy * 0.125
			Dim miniBmp As Bitmap
			Dim miniGrafic As Graphics
			miniBmp = New Bitmap(intGx, intGy, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
			miniGrafic = Graphics.FromImage(miniBmp)
			If kHiQualy = 1 Then 
				miniGrafic.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
			Else
				miniGrafic.InterpolationMode = Drawing2D.InterpolationMode.High
			End If
			miniGrafic.Clear(Me.BackColor)
			miniGrafic.DrawImage(Me.TheImg, 0, 0, intGx, intGy)
			miniGrafic.Dispose()
			Me.Pict2.Image = miniBmp
			Me.Pict2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize 
			intCenter = 1
		ElseIf Index = 7 Then 
			sntTxt = strBuff(UBound(strBuff))
			' Turns the bitmap on screen and keeps the old zoom label for the title.
			Call subRotImg(-1)
			' kRotFlg keeps the net turn: -1, 0, +1, or 2 for a half turn. The zoom items below
			' reapply it after redrawing from TheImg.
			kRotFlg = (kRotFlg + 4) Mod 4 - 1
			intCenter = 1
		ElseIf Index = 8 Then 
			sntTxt = strBuff(UBound(strBuff))
			Call subRotImg(1)
			' Each +90 moves the state 0→1→2→−1→0; e.g. kRotFlg 1 gives (1+6) Mod 4 − 1 = 2.
			kRotFlg = (kRotFlg + 6) Mod 4 - 1
			intCenter = 1
		ElseIf Index = 9 Then
			' The message is shown both for the size limit and for an error inside funHistgrm; the
			' picture and title stay unchanged.
			If funHistgrm() <> "ok" Then
				Label1.AutoSize = True
				Label1.Text = "ﾋｽﾄｸﾞﾗﾑは(幅,高さ)1600以下の場合"
				Label1.Visible = True
			End If
			Exit Sub
			
		Else 
			Me.Close()
			Exit Sub
		End If
		
		Me.Text = GazoFile & " (" & CStr(ImagSx) & "×" & CStr(ImagSy) & ") " & sntTxt
		
		' A zoom redraws from the unrotated TheImg, so the recorded turn is reapplied;
		' subRotImg(2) returns without acting, and the next line does two quarter turns instead.
		If (0 <= Index And Index <= 6 And kRotFlg <> 0) Then Call subRotImg(kRotFlg)
		If (0 <= Index And Index <= 6 And kRotFlg = 2) Then Call subRotImg(1) : Call subRotImg(1)
		
		Pict2.Visible = True 
		Dim wdChkY, wdChkX As Integer
		If intCenter = 1 Then 
			wdChkY = (Me.Height - 27 - Pict2.Height) / 2
			wdChkX = (Me.Width - 8 - Pict2.Width) / 2
			Pict2.Top = wdChkY
			Pict2.Left = wdChkX
		End If
		' Items 9 and 10 have already returned, so this always runs here.
		If Index <= 8 Then tempBmp = Pict2.Image 
		Exit Sub
' Any runtime error in the handler lands here and is reported as text on the form.
L0: 
		Call subDrText("(SizeMode関係)ｴﾗｰ発生,再ﾄﾗｲか.")
	End Sub
	
	
	''' <summary>
	''' Counts R, G and B values of tempBmp into 256 bins each and draws them as three polylines in
	''' a 256×100 box at the form's top-left. Returns "ok", "cannot" when either side exceeds 1600,
	''' or "error".
	''' </summary>
	Private Function funHistgrm() As String
		Dim retStr As String = "cannot" 
		
		Dim bairitu, mitudo As Single
		Dim sclRto As Integer
		Dim dbData(2, 255) As Integer
		Dim sumKzCnt As Integer
		Dim gx, gy, soji, gazoAida, comI, iti, comMS As Integer
		Dim getColor As System.Drawing.Color
		Try
			'histgram表示
			gx = tempBmp.Width 
			gy = tempBmp.Height
			If gx > 1600 Or gy > 1600 Then Return retStr
			For soji = 0 To 255
				dbData(0, soji) = 0
				dbData(1, soji) = 0
				dbData(2, soji) = 0
			Next
			Me.Cursor = Cursors.WaitCursor
			gazoAida = 1
			' Stride 1 up to 400 pixels, 2 up to 1000, and 3 up to 1600 keeps the sample count
			' bounded.
			If gx > 1000 Or gy > 1000 Then gazoAida = 3 Else If gx > 400 Or gy > 400 Then gazoAida = 2
			sumKzCnt = 0
			For comI = 0 To (gy - 1) Step gazoAida
				For iti = 0 To (gx - 1) Step gazoAida
					getColor = tempBmp.GetPixel(iti, comI)
					dbData(0, getColor.R) = dbData(0, getColor.R) + 1
					dbData(1, getColor.G) = dbData(1, getColor.G) + 1
					dbData(2, getColor.B) = dbData(2, getColor.B) + 1
					sumKzCnt = sumKzCnt + 1
				Next
			Next
			comMS = 0
			For soji = 0 To 255
				If comMS < dbData(0, soji) Then comMS = dbData(0, soji)
				If comMS < dbData(1, soji) Then comMS = dbData(1, soji)
				If comMS < dbData(2, soji) Then comMS = dbData(2, soji)
			Next
			' The vertical scale is capped at eight times the mean bin count, so one tall spike
			' does not flatten the rest.
			bairitu = CSng(sumKzCnt / 256)
			mitudo = CSng(comMS / bairitu)
			sclRto = CInt(bairitu * 8)
			If sclRto < comMS Then comMS = sclRto
			Dim jisu(255) As System.Drawing.Point 
			Dim jisu2(255) As System.Drawing.Point 
			Dim jisu3(255) As System.Drawing.Point 
			For comI = 0 To 255
				jisu(comI).X = comI + 3
				jisu2(comI).X = comI + 3
				jisu3(comI).X = comI + 3
				' E.g. 400×300 gives 120000 samples and a cap of 3750: a count of 3750 plots at y
				' 10, 0 at y 110, and larger counts rise above the box.
				jisu(comI).Y = 110 - 100 * dbData(0, comI) / comMS
				jisu2(comI).Y = 110 - 100 * dbData(1, comI) / comMS
				jisu3(comI).Y = 110 - 100 * dbData(2, comI) / comMS
			Next
			' Drawn on a CreateGraphics surface, so the next repaint of the form erases it.
			Dim myGraph As Graphics = Me.CreateGraphics
			myGraph.DrawLines(Pens.Red, jisu)
			myGraph.DrawLines(Pens.Green, jisu2)
			myGraph.DrawLines(Pens.Blue, jisu3)
			myGraph.DrawLine(Pens.Black, 3, 10, 3, 110)
			myGraph.DrawLine(Pens.Black, 3, 110, 258, 110)
			myGraph.Dispose()
			retStr = "ok"
			Me.Cursor = Cursors.Default
		Catch ex As Exception 
			retStr = "error"
			Me.Cursor = Cursors.Default
		End Try
		Return retStr
	End Function
	
	''' <summary>
	''' Clears the whole form surface, then writes one line of white text at its top-left corner.
	''' </summary>
	Private Sub subDrText(ByVal argTxt As String)
		Dim myDrFont As New Font("ＭＳ ゴシック", 10)
		Dim myGraph As Graphics = Me.CreateGraphics
		myGraph.Clear(Me.BackColor)
		myGraph.DrawString(argTxt, myDrFont, System.Drawing.Brushes.White, 1, 1)
		myGraph.Dispose()
		myDrFont.Dispose()
	End Sub
	
	Private Sub subFrmClr()
		Dim myGraph As Graphics = Me.CreateGraphics
		myGraph.Clear(Me.BackColor)
		myGraph.Dispose()
	End Sub
	
	Private Sub subGetRgb(ByVal argX As Integer, ByVal argY As Integer)
		Dim myGetColor As System.Drawing.Color
		Dim myTxt As String
		' Coordinates come from Pict2 mouse events, which match tempBmp pixels because the box is
		' AutoSize.
		myGetColor = tempBmp.GetPixel(argX, argY)
		myTxt = "RGB=(" & CStr(myGetColor.R) & "," & CStr(myGetColor.G) & "," & CStr(myGetColor.B) & ")"
		' myMbox is placed near this form's top-right corner only while its height differs from
		' 62, so once sized, it stays where the user moved it.
		If myMbox.Height <> 62 Then
			myMbox.Left = (Me.Left + Me.Width) - 171
			myMbox.Top = Me.Top + 25
		End If
		myMbox.Width = 166
		myMbox.Height = 62
		myMbox.BackColor = myGetColor
		myMbox.Text = "画像の色"
		myMbox.Label1.Text = myTxt
		myMbox.Show()
		myMbox.Focus()
	End Sub
	
	''' <summary>
	''' Turns the bitmap in Pict2 a quarter turn: −1 counter-clockwise, 1 clockwise. Any other
	''' value, or an unscaled original, leaves it unchanged.
	''' </summary>
	Private Sub subRotImg(ByVal argRot As Integer)
		Dim wdCX, wdCY As Integer
		If kSyksyo = 0 Then Exit Sub
		If argRot = 0 Then Exit Sub
		' The shown bitmap's own size: Mono's AutoSize box may not have followed a new image yet.
		wdCX = Pict2.Image.Width
		wdCY = Pict2.Image.Height
		Dim Matx As New Drawing2D.Matrix
		' Rotate and Translate prepend, so the shift happens first. For −1, (x, y) maps to (y,
		' wdCX − x): the top-right corner (wdCX, 0) lands at (0, 0).
		If argRot = -1 Then
			Matx.Rotate(-90)
			Matx.Translate(0 - wdCX, 0)
		ElseIf argRot = 1 Then
			Matx.Rotate(90)
			Matx.Translate(0, 0 - wdCY)
		Else
			Exit Sub
		End If
		' Width and height swap for the turned result.
		Dim newImg As New Bitmap(wdCY, wdCX, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
		Dim grph As Graphics = Graphics.FromImage(newImg)
		grph.Transform = Matx
		grph.Clear(Me.BackColor)
		grph.DrawImage(Pict2.Image, 0, 0, wdCX, wdCY)
		grph.Dispose()
		Pict2.Image = newImg
		Pict2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize 
		
		Matx.Dispose()
	End Sub
	
	''' <summary>
	''' Returns a grey copy: each output channel is the 0.333-weighted sum of R, G and B, and alpha
	''' passes through unchanged.
	''' </summary>
	Private Function funImgMono(ByVal argImg As System.Drawing.Image) As Bitmap
		Dim ImgMoGra As Graphics
		Dim ImgMoMap As New Bitmap(argImg.Width, argImg.Height, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
		ImgMoGra = Graphics.FromImage(ImgMoMap)
		Dim attr As New System.Drawing.Imaging.ImageAttributes
		Dim matrix As New System.Drawing.Imaging.ColorMatrix
		matrix.Matrix00 = 0.333F
		matrix.Matrix01 = 0.333F
		matrix.Matrix02 = 0.333F
		matrix.Matrix10 = 0.333F
		matrix.Matrix11 = 0.333F
		matrix.Matrix12 = 0.333F
		matrix.Matrix20 = 0.333F
		matrix.Matrix21 = 0.333F
		matrix.Matrix22 = 0.333F
		matrix.Matrix33 = 1.0F
		matrix.Matrix44 = 1.0F
		attr.SetColorMatrix(matrix)
		ImgMoGra.Clear(Me.BackColor)
		ImgMoGra.DrawImage(argImg, New Rectangle(New Point(0, 0), argImg.Size), 0, 0, argImg.Width, argImg.Height, GraphicsUnit.Pixel, attr)
		Return ImgMoMap
	End Function
End Class

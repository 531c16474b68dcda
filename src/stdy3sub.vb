''' <summary>
''' Collects up to 500 picture file names from the list on StdyFrm, shows the first in PictureBox1,
''' and then steps through the rest on a timer. Load fills the table through subPictNam before
''' anything else reads it. The button starts and stops Timer1, and each tick advances fnNow to load
''' the next file from the folder named in StdyFrm.Text00. On closing, the tick interval is clamped
''' and written back to StdyFrm.Tim3Intval.
''' </summary>
Public Class stdy3sub
    Dim fnCnt As Integer
    Dim fnNow As Integer
    ''' <summary>
    ''' The table is used from index 1 and slot 0 stays unused, so fnCnt is both the count of names
    ''' and the last filled index.
    ''' </summary>
    Dim fnTb(500) As String

    Private Sub subPictNam()

        fnCnt = 0

        Dim ext, cmp1 As String

        For ii As Integer = 0 To StdyFrm.FList1.Items.Count - 1
            cmp1 = StdyFrm.FList1.Items(ii)

            ext = System.IO.Path.GetExtension(cmp1)
            ext = LCase(ext) : ext = ext.Replace(".", "")
            ' The extension is lowercased and its dot removed before the check, so "A.JPG" gives
            ' "jpg" and is accepted.
            If ext = "bmp" Or ext = "jpg" Or ext = "jpeg" Or ext = "gif" Then
                fnCnt = fnCnt + 1
                fnTb(fnCnt) = cmp1
            End If

            ' Stops once 500 names are stored, which fills the last slot of fnTb.
            If fnCnt >= 500 Then Exit Sub

        Next


    End Sub


    Private Sub stdy3sub_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        subPictNam()


        If fnCnt <= 0 Then
            MsgBox("ｱﾆﾒ：画像ﾌｫﾙﾀﾞの設定が不十分,ｻﾑﾈｲﾙ再表示など")
            Label1.Text = "no Picture"
            Button1.Enabled = False
            Exit Sub
        End If

        Dim pstu As String
        pstu = StdyFrm.Text00.Text & "\" & fnTb(1)
        ' A file moved or deleted since the folder was listed is skipped.
        Try
            Using fs As New System.IO.FileStream(pstu, IO.FileMode.Open, IO.FileAccess.Read), img As Image = Image.FromStream(fs)
                PictureBox1.Image = New Bitmap(img)
            End Using
        Catch ex As Exception
        End Try

        Dim px, py As Integer
        px = PictureBox1.Width
        py = PictureBox1.Height
        ' This checks the PictureBox's size, not the file's. The form is resized only when the box
        ' fits within 1000 by 750.
        If 1400 < px Or 1400 < py Then
            Label1.Text = "大ｻｲｽﾞ画像は対象外"
            Button1.Enabled = False
            Exit Sub
        End If
        If px <= 1000 And py <= 750 Then
            Me.Width = PictureBox1.Width + PictureBox1.Left * 2 + 8
            Me.Height = PictureBox1.Height + PictureBox1.Top * 2 + 20
        End If

        ' A stored interval from 1 to 4999 is shown as is, but Button1 replaces anything above
        ' 1000 with 250.
        If 0 < StdyFrm.Tim3Intval And StdyFrm.Tim3Intval < 5000 Then
            TextBox1.Text = StdyFrm.Tim3Intval.ToString
        Else
            TextBox1.Text = "250"
        End If

        Button1.Enabled = True
        Button1.Text = "Go"
        Label1.Text = "(0)"
    End Sub


    Private Sub stdy3sub_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next

        Timer1.Enabled = False

        Dim ixx As Integer
        ' On Error Resume Next means a non-numeric entry leaves ixx at 0, which the range check
        ' then turns into 250.
        ixx = TextBox1.Text
        If ixx < 1 Or 1000 < ixx Then ixx = 250
        StdyFrm.Tim3Intval = ixx

        StdyFrm.WindowState = FormWindowState.Normal

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next

        Dim ixx As Integer
        ixx = TextBox1.Text
        If ixx < 1 Or 1000 < ixx Then ixx = 250

        If Button1.Text = "Go" Then

            Button1.Text = "Stop"
            Timer1.Interval = ixx
            ' After the last picture has been shown, fnNow is reset to 0 so the next tick shows
            ' picture 1 again.
            If fnCnt <= fnNow Then fnNow = 0
            Timer1.Enabled = True
        Else
            Button1.Text = "Go"
            Timer1.Enabled = False

        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        fnNow = fnNow + 1
        ' When fnNow passes fnCnt (for example, fnCnt 3 and fnNow 4), the timer stops and the
        ' button reverts to Go.
        If fnCnt < fnNow Then
            Button1.Text = "Go"
            Timer1.Enabled = False
            Exit Sub
        End If

        Dim pstu As String
        pstu = StdyFrm.Text00.Text & "\" & fnTb(fnNow)
        ' A file moved or deleted since the folder was listed is skipped, and the last picture stays.
        Try
            Using fs As New System.IO.FileStream(pstu, IO.FileMode.Open, IO.FileAccess.Read), img As Image = Image.FromStream(fs)
                ' The old image is disposed only after its replacement is set. A Bitmap copy is
                ' kept so the file stream can close.
                Dim oldImg As Image = PictureBox1.Image
                PictureBox1.Image = New Bitmap(img)
                oldImg.Dispose()
            End Using
        Catch ex As Exception
        End Try
        Label1.Text = "(" & fnNow & ")"

    End Sub
End Class

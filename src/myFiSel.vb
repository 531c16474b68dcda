' Lets the user pick a drive, folder and wildcard pattern and shows the matching files, using the
' public F-fields both as inputs set before the form loads and as results read afterwards. On
' load, the pattern list is built from FexStr and the controls are pointed at FDriv and FDire.
' After that, each drive, folder or pattern change writes back into those fields. Choosing a
' folder with Check1 ticked, or pressing ComDispGo, hands control to StdyFrm.ComRef2G. A
' right-click on the form toggles two checkboxes that set flags in Stdy2Sub.
Option Strict Off
Option Explicit On
Friend Class myFiSel
	Inherits System.Windows.Forms.Form
	
	Public FexCnt As Integer
	Public FexStr As String
	Public FDriv As String
	Public FDire As String
	Public FPath As String
	Public FCanc As String
	Public FName As String
	Public FPatt As String
	
	Private Sub myFiSel_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim CurDir As String
		Dim FexPat As String
		Dim ii As Integer
		
		CurDir = FDire
		' With no drive given, the drive is taken from the folder's first two characters, so
		' "C:\data" gives "C:".
		If (FDriv = "") And (Len(FDire) >= 2) Then
			FDriv = Mid(FDire, 1, 2)
		End If
		
		LabDebug.Text = ""
		FexPat = ""
		' FexStr packs FexCnt patterns into fixed 5-character slots, so FexCnt=2 with "*.txt*.csv"
		' adds "*.txt" and "*.csv". Counts outside 1 to 10 skip this loop.
		If (FexCnt >= 1) And (FexCnt <= 10) Then
			For ii = 1 To FexCnt
				FexPat = Mid(FexStr, (ii - 1) * 5 + 1, 5)
				Combo1.Items.Add(FexPat)
			Next ii
			Combo1.Text = FexPat
			
			filLIST.Pattern = FexPat
		End If
		
		' Setting the text raises Combo1_TextChanged, so the file list pattern and FPatt follow
		' "*.*".
		Combo1.Text = "*.*"
		Combo1.Items.Add(Combo1.Text)
		
		
		' A missing drive or folder throws here; the controls keep their previous location and
		' only the label reports it.
		Try 
			If FDriv <> "" Then Drive1.Drive = FDriv
			If CurDir <> "" Then dirLIST.Path = CurDir
			
		Catch excep As Exception 
			LabDebug.Text = "(not exist folder)"
		End Try 
		
		' The fields are read back from the controls so they show what is really displayed, even
		' after a failed move.
		FPatt = Combo1.Text
		FDriv = Drive1.Drive
		FDire = dirLIST.Path
		TextFoldr.Text = FDire
		FPath = ""
		FCanc = ""
		FName = ""
		
		Debug.Print(" <myFiSel><Form_Load> FDriv=" & FDriv & " FDire=" & FDire)
	End Sub
	
	Private Sub Drive1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Drive1.SelectedIndexChanged
		
		' FDriv is assigned only after dirLIST accepts the drive, so an unavailable drive leaves
		' it unchanged.
		On Error GoTo L0
		
		
		LabDebug.Text = ""
		'正常終了でも既にFilesがあるとエラーにならない。
		Debug.Print(" <myFiSel><Drive1_Change> Drive=" & Drive1.Drive)
		dirLIST.Path = Drive1.Drive
		
		FDriv = Drive1.Drive
		
		Exit Sub
		
L0: 
		LabDebug.Text = "選択不可。"
		Debug.Print(" <myFiSel><Drive1_Change> Err#=" & Err.Number)
	End Sub
	
	Private Sub dirLIST_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dirLIST.SelectedIndexChanged
		
		' This takes the highlighted entry without changing dirLIST.Path, so filLIST is not
		' relisted until the Change event.
		FDire = dirLIST.DirList(dirLIST.DirListIndex)
		TextFoldr.Text = FDire
		
		If Check1.CheckState = CheckState.Checked Then
			ComDispGo.PerformClick()
		End If
	End Sub
	
	Private Sub dirLIST_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dirLIST.Change
		Debug.Print(" <myFiSel><dirLIST_Change> Directory=" & dirLIST.Path)
		' The file list follows the folder list so that its items always belong to FDire.
		filLIST.Path = dirLIST.Path
		FDire = dirLIST.Path
		TextFoldr.Text = FDire
		
		If Check1.CheckState = CheckState.Checked Then
			ComDispGo.PerformClick()
		End If
	End Sub
	
	Private Sub Combo1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo1.TextChanged
		filLIST.Pattern = Combo1.Text
		FPatt = Combo1.Text
	End Sub
	
	Private Sub Combo1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo1.SelectedIndexChanged
		FName = ""
		filLIST.Pattern = Combo1.Text
		FPatt = Combo1.Text
	End Sub
	
	Private Sub Combo1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo1.Leave
		Dim Combo1_ii As Integer
		Dim Combo1_Text As String
		
		' Bare extensions are normalised, so "txt" becomes "*.txt", while "*.csv" is kept as it
		' is.
		Combo1_Text = Trim(Combo1.Text)
		If Mid(Combo1_Text, 1, 2) <> "*." Then
			Combo1_Text = "*." & Combo1_Text
			Combo1.Text = Combo1_Text
		End If
		
		filLIST.Pattern = Combo1_Text
		
		' A pattern is added to the list only when no existing item matches its text exactly.
		For Combo1_ii = 1 To Combo1.Items.Count
			If Combo1.Text = Microsoft.VisualBasic.Compatibility.VB6.Support.GetItemString(Combo1, Combo1_ii - 1) Then Exit Sub
		Next Combo1_ii
		
		Combo1.Items.Add(Combo1.Text)
	End Sub
	
	Private Sub filLIST_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles filLIST.SelectedIndexChanged
		' Relisting clears the selection and raises this with -1.
		If filLIST.SelectedIndex < 0 Then Exit Sub
		FName = filLIST.Items(filLIST.SelectedIndex)
		LabDebug.Text = FName
	End Sub
	
	Private Sub ComDispGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComDispGo.Click
		'OK-Button = ComDispGo
		
		Dim iiF_Sel_Lis_CL As Integer
		' An empty file list stops here, so StdyFrm is not triggered.
		If filLIST.Items.Count = 0 Then
			LabDebug.Text = "NO_File"
			Exit Sub
		End If
		iiF_Sel_Lis_CL = filLIST.SelectedIndex
		' The label shows the selected file name, or is cleared when nothing is selected.
		If (0 <= iiF_Sel_Lis_CL) And (iiF_Sel_Lis_CL <= filLIST.Items.Count - 1) Then
			LabDebug.Text = filLIST.Items(filLIST.SelectedIndex)
		Else
			LabDebug.Text = ""
		End If
		
		StdyFrm.ComRef2G.PerformClick()
	End Sub
	
	Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
		If CheckBox1.Checked = True Then
			' These handlers store the checkbox state as 1 or 0 in Stdy2Sub.
			Stdy2Sub.kMauLef = 1
		Else
			Stdy2Sub.kMauLef = 0
		End If
	End Sub
	
	Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
		If CheckBox2.Checked = True Then
			Stdy2Sub.kHiQualy = 1
		Else
			Stdy2Sub.kHiQualy = 0
		End If
	End Sub
	
	Private Sub myFiSel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
		' A right-click enables or disables both checkboxes together.
		If e.Button = Windows.Forms.MouseButtons.Right Then
			If CheckBox1.Enabled = False Then
				CheckBox1.Enabled = True
				CheckBox2.Enabled = True
			Else
				CheckBox1.Enabled = False
				CheckBox2.Enabled = False
			End If
		End If
	End Sub
End Class

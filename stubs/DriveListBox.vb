' Stand-in for the VB6 compatibility library's DriveListBox, which can't be had here: a combo of
' this machine's drives (mount points), with only the members that the program calls.
Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Class DriveListBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            For Each d As IO.DriveInfo In IO.DriveInfo.GetDrives()
                Items.Add(d.Name)
            Next
            If Items.Count > 0 Then SelectedIndex = 0
        End Sub

        ''' <summary>
        ''' The chosen drive. Setting it chooses the drive that holds the given drive or path (the
        ''' longest name it starts with), and throws when none does.
        ''' </summary>
        Public Property Drive As String
            Get
                Return Text
            End Get
            Set(value As String)
                Dim found As Integer = -1
                For i As Integer = 0 To Items.Count - 1
                    Dim name As String = CStr(Items(i))
                    If value.StartsWith(name, StringComparison.OrdinalIgnoreCase) AndAlso
                       (found = -1 OrElse name.Length > CStr(Items(found)).Length) Then found = i
                Next
                If found = -1 Then Throw New IO.DriveNotFoundException(value)
                SelectedIndex = found
            End Set
        End Property
    End Class
End Namespace

' Stand-in for the VB6 compatibility library's Support module, which can't be had here: only the
' member that the program calls.
Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Module Support
        ''' <summary>The text of item i of the combo.</summary>
        Public Function GetItemString(combo As ComboBox, i As Integer) As String
            Return combo.GetItemText(combo.Items(i))
        End Function
    End Module
End Namespace

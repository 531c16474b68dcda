' Stand-in for the VB6 compatibility library's FileListBox, which can't be had here: the names of
' the files in Path that match Pattern, without regard to letter case as on Windows.
Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Class FileListBox
        Inherits ListBox

        Private mPath As String = ""
        Private mPattern As String = "*.*"

        ''' <summary>Setting it lists again; a missing folder throws.</summary>
        Public Property Path As String
            Get
                Return mPath
            End Get
            Set(value As String)
                If Not IO.Directory.Exists(value) Then Throw New IO.DirectoryNotFoundException(value)
                mPath = value
                Relist()
            End Set
        End Property

        Public Property Pattern As String
            Get
                Return mPattern
            End Get
            Set(value As String)
                mPattern = value
                If mPath <> "" Then Relist()
            End Set
        End Property

        Private Sub Relist()
            Dim names As New List(Of String)
            For Each f As IO.FileInfo In New IO.DirectoryInfo(mPath).GetFiles()
                If LCase(f.Name) Like LCase(mPattern) Then names.Add(f.Name)
            Next
            names.Sort(StringComparer.OrdinalIgnoreCase)
            Items.Clear()
            Items.AddRange(names.ToArray())
        End Sub
    End Class
End Namespace

' Stand-in for the VB6 compatibility library's DirListBox, which can't be had here: the folders
' from the root down to Path, then Path's subfolders, with only the members that the program calls.
Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Class DirListBox
        Inherits ListBox

        Public Event Change As EventHandler

        Private mPath As String = ""
        Private ReadOnly mDirs As New List(Of String)

        ''' <summary>
        ''' Setting a folder lists it and raises Change; a missing folder throws.
        ''' </summary>
        Public Property Path As String
            Get
                Return mPath
            End Get
            Set(value As String)
                If Not IO.Directory.Exists(value) Then Throw New IO.DirectoryNotFoundException(value)
                Dim here As New IO.DirectoryInfo(value)
                mPath = here.FullName
                mDirs.Clear()
                Items.Clear()
                Dim chain As New List(Of String)
                Dim d As IO.DirectoryInfo = here
                Do While d IsNot Nothing
                    chain.Insert(0, d.FullName)
                    d = d.Parent
                Loop
                For i As Integer = 0 To chain.Count - 1
                    AddDir(chain(i), i)
                Next
                Dim subs As String() = IO.Directory.GetDirectories(mPath)
                Array.Sort(subs, StringComparer.OrdinalIgnoreCase)
                For Each s As String In subs
                    AddDir(s, chain.Count)
                Next
                RaiseEvent Change(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub AddDir(full As String, depth As Integer)
            Dim name As String = IO.Path.GetFileName(full)
            mDirs.Add(full)
            Items.Add(New String(" "c, depth) & If(name = "", full, name))
        End Sub

        ''' <summary>The highlighted entry, -1 for none.</summary>
        Public ReadOnly Property DirListIndex As Integer
            Get
                Return SelectedIndex
            End Get
        End Property

        ''' <summary>The full path of entry i; Path itself for an index below 0.</summary>
        Public ReadOnly Property DirList(i As Integer) As String
            Get
                If i < 0 Then Return mPath
                Return mDirs(i)
            End Get
        End Property

        ''' <summary>Opening an entry makes it the Path.</summary>
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            If SelectedIndex >= 0 Then Path = mDirs(SelectedIndex)
        End Sub
    End Class
End Namespace

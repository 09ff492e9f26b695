' Stands in for DirListBox of the VB6 compatibility library, which can't be had here:
' a list of the open folder's parents and subfolders; double-clicking an entry opens it.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class DirListBox
        Inherits ListBox

        Private ReadOnly folders As New List(Of String)
        Private current As String

        Public Sub New()
            Path = Environment.CurrentDirectory
        End Sub

        ' The open folder; setting it to a folder that does not exist throws.
        Public Property Path() As String
            Get
                Return current
            End Get
            Set(ByVal value As String)
                Dim full As String = IO.Path.GetFullPath(value)
                If full.Length > IO.Path.GetPathRoot(full).Length Then full = full.TrimEnd(IO.Path.DirectorySeparatorChar)
                Dim chain As New List(Of IO.DirectoryInfo)
                Dim folder As New IO.DirectoryInfo(full)
                Dim subfolders() As IO.DirectoryInfo = folder.GetDirectories()
                Array.Sort(subfolders, Function(a, b) String.Compare(a.Name, b.Name, StringComparison.OrdinalIgnoreCase))
                Do While folder IsNot Nothing
                    chain.Insert(0, folder)
                    folder = folder.Parent
                Loop
                chain.AddRange(subfolders)
                BeginUpdate()
                Items.Clear()
                folders.Clear()
                For i As Integer = 0 To chain.Count - 1
                    Items.Add(New String(" "c, 2 * Math.Min(i, chain.Count - subfolders.Length)) & chain(i).Name)
                    folders.Add(chain(i).FullName)
                Next
                current = full
                SelectedIndex = chain.Count - subfolders.Length - 1
                EndUpdate()
            End Set
        End Property

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            If SelectedIndex >= 0 Then Path = folders(SelectedIndex)
            MyBase.OnDoubleClick(e)
        End Sub
    End Class
End Namespace

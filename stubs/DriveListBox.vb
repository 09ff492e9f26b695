' Stands in for DriveListBox of the VB6 compatibility library, which can't be had here:
' a drop-down list of this machine's drives that starts on the one holding the current folder.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class DriveListBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            Dim sep As Char = IO.Path.DirectorySeparatorChar
            Dim here As String = Environment.CurrentDirectory.TrimEnd(sep) & sep
            Dim longest As Integer = 0
            For Each d As IO.DriveInfo In IO.DriveInfo.GetDrives()
                Items.Add(d.Name)
                Dim root As String = d.Name.TrimEnd(sep) & sep
                If root.Length > longest AndAlso here.StartsWith(root, StringComparison.OrdinalIgnoreCase) Then
                    longest = root.Length
                    SelectedIndex = Items.Count - 1
                End If
            Next
        End Sub

        ' The selected drive's root folder.
        Public ReadOnly Property Drive() As String
            Get
                Return CStr(SelectedItem)
            End Get
        End Property
    End Class
End Namespace

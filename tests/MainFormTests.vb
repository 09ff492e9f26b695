''' <summary>
''' Checks the main form's startup controls, that choosing a drive moves the directory list to that
''' drive's root, and that the about link opens a box that its OK button closes.
''' </summary>
Public Class MainFormTests

    <Fact>
    Public Sub ShowsItsListsButtonsAndAboutLink()
        Using form As New frmMain
            form.Show()
            Assert.True(form.drvDrive.Visible)
            Assert.NotEmpty(form.drvDrive.Items)
            Assert.Equal(Environment.CurrentDirectory, form.dirDir.Path)
            Assert.Equal("Lock", form.btnLock.Text)
            Assert.Equal("Unlock", form.btnUnlock.Text)
            Assert.Equal("About PenyuRadius", form.Controls.Find("LinkAbout", True)(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingADriveOpensItsRoot()
        Using form As New frmMain
            form.Show()
            form.dirDir.Path = IO.Path.GetTempPath()
            Raise(form.drvDrive, "OnSelectedIndexChanged", EventArgs.Empty)
            ' A root such as C:\ keeps its trailing separator in Path, so it equals the drive's
            ' name. The root is the only entry before its subfolders, so the selected index is 0.
            Assert.Equal(form.drvDrive.Drive, form.dirDir.Path)
            Assert.Equal(0, form.dirDir.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub AboutLinkOpensTheAboutBoxAndOkClosesIt()
        Using form As New frmMain
            form.Show()
            Dim link As LinkLabel = CType(form.Controls.Find("LinkAbout", True)(0), LinkLabel)
            ' If the box were still open on a later tick, a "not closed" entry would be added. A
            ' single entry therefore means that OK closed the box.
            Dim shown As List(Of String) = Answer(Sub() Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0))))
            Assert.Equal(1, shown.Count)
            Assert.StartsWith("PenyuLocker" & vbLf & "Version ", shown(0))
        End Using
    End Sub
End Class

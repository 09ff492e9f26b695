''' <summary>
''' Drives the main form's Lock and Unlock buttons against real folders in a random temporary
''' directory. The password prompts are answered through Answer, and the tests check the folder
''' renames and the Folder/Lock settings. Each test gets a fresh instance, so the settings snapshot
''' and the shown form belong to that test alone. Dispose restores the snapshot and deletes the
''' directory.
''' </summary>
Public Class LockTests
    Implements IDisposable

    ''' <summary>
    ''' The suffix that locking adds to a folder's name and that unlocking removes again.
    ''' </summary>
    Private Const lockextn As String = ".{645FF040-5081-101B-9F08-00AA002F954E}"
    Private ReadOnly parent As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    ''' <summary>
    ''' Field initializers run before the constructor, so this snapshot is taken before any test
    ''' changes the settings, and Dispose restores it.
    ''' </summary>
    Private ReadOnly before As Dictionary(Of String, String) = Settings()
    Private ReadOnly form As New frmMain

    Public Sub New()
        form.Show()
    End Sub

    Private Function Folder(ByVal name As String) As String
        Dim path As String = IO.Path.Combine(parent, name)
        IO.Directory.CreateDirectory(path)
        form.dirDir.Path = path
        Return path
    End Function

    Private Function Settings() As Dictionary(Of String, String)
        Dim all As New Dictionary(Of String, String)
        Dim pairs As String(,) = GetAllSettings("Folder", "Lock")
        ' GetAllSettings gives Nothing for an empty section, and an upper bound of -1 skips the
        ' loop, so an empty dictionary is returned.
        For i As Integer = 0 To If(pairs Is Nothing, -1, pairs.GetUpperBound(0))
            all(pairs(i, 0)) = pairs(i, 1)
        Next
        Return all
    End Function

    Private Function Secured() As Integer
        Return CInt(GetSetting("Folder", "Lock", "Current Secured", "0"))
    End Function

    <Fact>
    Public Sub LocksAndUnlocksOnlyWithItsPassword()
        Dim path As String = Folder("Photos")
        Dim count As Integer = Secured()
        Dim known As Dictionary(Of String, String) = Settings()

        ' An empty password shows only the prompt, and it changes no folder and no setting.
        Assert.Equal({"Enter Your Password"}, Answer(AddressOf form.btnLock.PerformClick, ""))
        Assert.True(IO.Directory.Exists(path))
        Assert.Equal(known, Settings())

        Assert.Equal({"Enter Your Password", "Folder has been locked."}, Answer(AddressOf form.btnLock.PerformClick, "secret"))
        Assert.False(IO.Directory.Exists(path))
        Assert.True(IO.Directory.Exists(path & lockextn))
        Assert.Equal(parent, form.dirDir.Path)
        Assert.Equal(count + 1, Secured())
        ' Apart from the counter, the one new key is the locked folder's entry.
        Dim stored = Settings().Where(Function(s) Not known.ContainsKey(s.Key) AndAlso s.Key <> "Current Secured").Single()
        Assert.DoesNotContain("Photos", stored.Key)
        Assert.NotEqual("secret", stored.Value)
        Assert.True(stored.Key.All(Function(c) Not Char.IsControl(c)))

        ' Unlock acts on the folder that is open in the directory list, so the list is pointed at
        ' the renamed folder.
        form.dirDir.Path = path & lockextn
        Assert.Equal({"Enter Your Password", "Invalid Password"}, Answer(AddressOf form.btnUnlock.PerformClick, "secrets"))
        Assert.True(IO.Directory.Exists(path & lockextn))

        Assert.Equal({"Enter Your Password", "Folder has been unlocked."}, Answer(AddressOf form.btnUnlock.PerformClick, "secret"))
        Assert.True(IO.Directory.Exists(path))
        Assert.Equal(parent, form.dirDir.Path)
        Assert.Equal(count, Secured())
        Assert.False(Settings().ContainsKey(stored.Key))
    End Sub

    <Fact>
    Public Sub RefusesTheDesktopAndUnlockingAnUnlockedFolder()
        Dim path As String = Folder("Desktop")
        Assert.Equal({"Cann't be protected."}, Answer(AddressOf form.btnLock.PerformClick))
        Assert.True(IO.Directory.Exists(path))

        ' No answers are given, because unlocking an unlocked folder should show only a message
        ' and no prompt.
        Folder("Music")
        Assert.Equal({"Double Click on the Folder."}, Answer(AddressOf form.btnUnlock.PerformClick))
    End Sub

    'put back the settings as they were, and remove the folders
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' Deleting every current entry first also removes keys that the test added and that the
        ' snapshot lacks.
        For Each s In Settings()
            DeleteSetting("Folder", "Lock", s.Key)
        Next
        For Each s In before
            SaveSetting("Folder", "Lock", s.Key, s.Value)
        Next
        If IO.Directory.Exists(parent) Then IO.Directory.Delete(parent, True)
    End Sub
End Class

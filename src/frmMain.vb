Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D

''' <summary>
''' Lets the user pick a folder through drive and directory controls and lock it by renaming it with
''' a fixed brace-wrapped suffix, or unlock it by cutting that suffix off again. Locking stores the
''' transformed password in the VB registry settings (app "Folder", section "Lock") under a key made
''' by passing the suffixed path through encryption. Unlocking rebuilds that key from the currently
''' selected path, so the folder must be unlocked at the same path it was locked at. Both handlers
''' adjust a "Current Secured" counter in the same section, and the header panel paints a two-color
''' gradient.
''' </summary>
Public Class frmMain

#Region "Declerations"
    Dim user, pass As String
    Dim strcheckfirst As String
    Dim intcheckfirst As Integer
    Dim totalfilessecured As String
    Dim currsecfolders As String
    Dim WindowsDirectory As String
    'for gradient pass
    Public FirstGradientColor As Color = Color.Black
    Public SecondGradientColor As Color = Color.Maroon

    Private Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
#End Region

    'lock the folder
    Private Sub btnLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLock.Click
        Try
            Dim lockextn As String
            Dim lockpart2 As String
            Dim lockpart1 As String
            Dim i As Integer
            Dim final As String
            lockextn = ".{645FF040-5081-101B-9F08-00AA002F954E}"

            ' lockpart2 is the last path segment and lockpart1 the parent with its trailing
            ' separator, e.g. C:\Data\Docs gives Docs and C:\Data\.
            lockpart2 = Mid(Me.dirDir.Path, InStrRev(Me.dirDir.Path, IO.Path.DirectorySeparatorChar) + 1, Len(Me.dirDir.Path))
            lockpart1 = Microsoft.VisualBasic.Left(Me.dirDir.Path, Len(Me.dirDir.Path) - Len(lockpart2))
            ' Case-insensitive check that refuses the Windows directory and any folder named
            ' desktop.
            If UCase(Me.dirDir.Path) <> UCase(WindowsDirectory) And UCase(lockpart2) <> UCase("desktop") Then

                Dim strlockextn, strPass As String
                strlockextn = Me.dirDir.Path + lockextn
                strPass = InputBox("Enter Your Password")
                If strPass = "" Then Exit Sub
                ' globalfinal is cleared before each encryption call and read back afterwards as
                ' that call's result.
                globalfinal = ""
                encryption(strPass)
                strPass = globalfinal
                globalfinal = ""
                ' The key is built from the path as it will read after renaming, which is what
                ' dirDir.Path holds when unlock runs on the renamed folder.
                encryption(strlockextn)
                strlockextn = globalfinal

                final = lockpart1 + lockpart2 + lockextn
                Rename(Me.dirDir.Path, final)
                SaveSetting("Folder", "Lock", strlockextn, strPass)
                ' The old path no longer exists after the rename, so the view moves to the parent.
                Me.dirDir.Path = lockpart1

                currsecfolders = GetSetting("Folder", "Lock", "Current Secured", "0")
                ' A missing counter defaults to "0", so the first lock stores 1.
                i = CInt(currsecfolders) + 1
                SaveSetting("Folder", "Lock", "Current Secured", CStr(i))
                MsgBox("Folder has been locked.", MsgBoxStyle.Information, "Security...")
            Else
                MsgBox("Cann't be protected.", MsgBoxStyle.Information, "Security...")
            End If
        Catch
            ' Any exception from the rename, the settings calls or CInt ends up here, with the
            ' error text appended.
            MsgBox("Double click to lock/Folder already locked." + vbCrLf + Err.Description, MsgBoxStyle.Information, "Folder Lock")
        End Try
    End Sub


    Private Sub btnUnlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnlock.Click
        Try
            Dim final As String
            Dim unlockpart1, lockpart2, strFinalkey, StrUnlockPass, StrCurrPass As String
            Dim unlockpart2, strcurr As String
            Dim i As Integer
            strcurr = Me.dirDir.Path
            lockpart2 = Mid(strcurr, InStrRev(strcurr, IO.Path.DirectorySeparatorChar) + 1, Len(strcurr))
            ' Takes the name before the first ".{", e.g. Docs.{...} gives Docs; with no ".{" InStr
            ' returns 0, Left gets -1 and throws into the bare Catch.
            unlockpart1 = Microsoft.VisualBasic.Left(lockpart2, InStr(lockpart2, ".{") - 1)
            unlockpart2 = Microsoft.VisualBasic.Left(strcurr, Len(strcurr) - Len(lockpart2))
            final = unlockpart2 + unlockpart1
            strFinalkey = strcurr
            ' Unlike locking, an empty entry is not rejected here; it is transformed and compared
            ' like any other input.
            StrCurrPass = InputBox("Enter Your Password")
            globalfinal = ""
            encryption(strFinalkey)
            strFinalkey = globalfinal
            globalfinal = ""
            encryption(StrCurrPass)
            StrCurrPass = globalfinal
            ' Found only if the key matches exactly the one written at lock time.
            StrUnlockPass = GetSetting("Folder", "Lock", strFinalkey)
            If StrUnlockPass = StrCurrPass Then
                Rename(Me.dirDir.Path, final)
                Me.dirDir.Path = unlockpart2
                currsecfolders = GetSetting("Folder", "Lock", "Current Secured", "0")
                i = CInt(currsecfolders) - 1
                SaveSetting("Folder", "Lock", "Current Secured", CStr(i))
                MsgBox("Folder has been unlocked.", MsgBoxStyle.Information, "Security...")
                ' The key is deleted only after the rename succeeded; an IOException from the
                ' rename leaves the stored entry in place.
                DeleteSetting("Folder", "Lock", strFinalkey)
            Else
                MsgBox("Invalid Password", MsgBoxStyle.Critical)
            End If

        Catch ex As IO.IOException
            MsgBox(Err.Description, MsgBoxStyle.Information, "Folder Lock")
        Catch
            MsgBox("Double Click on the Folder.", MsgBoxStyle.Information, "Folder Lock")
        End Try
    End Sub

    Private Sub drvDrive_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drvDrive.SelectedIndexChanged
        Try
            ' Changing the drive points the directory list at that drive, and failures such as a
            ' not-ready drive show as a message.
            Me.dirDir.Path = drvDrive.Drive
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub PanelHead_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelHead.Paint
        Dim MyLGB As New LinearGradientBrush _
              (New Rectangle(0, 0, PanelHead.Width, PanelHead.Height), _
              FirstGradientColor, SecondGradientColor, 1.0F, False)
        ' The fill starts at x 1 and is one pixel narrower and shorter than the panel.
        e.Graphics.FillRectangle(MyLGB, New Rectangle(1, 0, _
        PanelHead.Width - 1, PanelHead.Height - 1))
        ' A new brush is made and disposed on every paint.
        MyLGB.Dispose()
    End Sub

    Private Sub LinkAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub
End Class

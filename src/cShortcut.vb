Public Class cShortcut
    Public Shared Sub CreateShortCut(ByVal ShortCutType As Integer)
        ' Any failing step, including a failed COM call or Save, is skipped without notice, and no
        ' error ever reaches the caller.
        On Error Resume Next
        Dim FileExists As Boolean
        Dim objShortCut As Object
        Dim MyShorty As String
        Dim ShortCutFolder As String
        Dim oWS As Object

            oWS = CreateObject("WScript.Shell")

            Select Case ShortCutType

                Case 1
                    'Desktop
                    ShortCutFolder = oWS.SpecialFolders("AllUsersDesktop")
                    MyShorty = ShortCutFolder & "\" & My.Application.Info.AssemblyName & ".lnk"

                Case 2
                    'Startup (windows starts with shortcut)
                    ShortCutFolder = oWS.SpecialFolders("Startup")
                    MyShorty = ShortCutFolder & "\" & My.Application.Info.AssemblyName & ".lnk"

                Case 3
                    'Favorites
                    ShortCutFolder = oWS.SpecialFolders("Favorites")
                    ' A .url name makes CreateShortCut return an internet shortcut, which has a
                    ' TargetPath but none of the window, icon or working-folder properties set
                    ' below.
                    MyShorty = ShortCutFolder & "\" & My.Application.Info.AssemblyName & ".url"

            End Select

            FileExists = My.Computer.FileSystem.FileExists(MyShorty)

            ' An existing shortcut is never overwritten, so calling this again leaves it as it is.
            If FileExists = False Then
                objShortCut = oWS.CreateShortCut(MyShorty)

                If ShortCutType = 3 Then
                    'The favorites shortcut points to the program.
                    objShortCut.TargetPath = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe"
                Else
                    objShortCut.TargetPath = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe"
                    ' 1 opens the program in a normal window.
                    objShortCut.WindowStyle = 1 ' maximize = 3, minimized = 7, normal = 1 or 4
                    objShortCut.WorkingDirectory = My.Application.Info.DirectoryPath
                    objShortCut.Description = My.Application.Info.AssemblyName
                    objShortCut.IconLocation = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".ico"
                End If
                objShortCut.Save()
            End If

    End Sub


    Public Shared Sub CreateShortCut(ByVal AddToStartup As Boolean)

        'If you have to use shell to copy and move, then you cannot do it 
        'in o/s that uses ClickOnce -- your installed user assemblies are 
        'relocated to some wacky path and you cannot just (you're not 
        'supposed to) copy and change application code. 

        '*.appref-ms is a link to a physical shortcut with the extension .application. 

        'So all I do is COPY the Start Menu shortcut to Desktop, 
        'and to Startup if asked. 

        Dim MyShortcutString As String = My.Application.Info.AssemblyName & ".appref-ms"
        Dim DesktopPath As String = (Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "\")
        Dim CompanyName As String = My.Application.Info.CompanyName

        ' The fallback must match the folder name under Start Menu\Programs, or the shortcut will
        ' not be found.
        If CompanyName = "" Then
            CompanyName = "Sample Vendor Inc"
        End If

        Dim StartMenuPath As String = (Environment.GetFolderPath(Environment.SpecialFolder.Programs) & _
                                       "\" & CompanyName & "\")
        Dim StartUpPath As String = (Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "\")

        ' Dir returns the file name only when the file exists and an empty string otherwise, so
        ' this comparison is an existence test.
        If Dir(StartMenuPath & MyShortcutString) = MyShortcutString Then
            If Dir(DesktopPath & MyShortcutString) = MyShortcutString Then
                'Skip 
            Else
                Try
                    FileCopy(StartMenuPath & MyShortcutString, _
                             DesktopPath & MyShortcutString)
                Catch excep As Exception
                    MsgBox2.MsgBox3(excep.ToString, "Create Shortcut", MsgBox2.MsgType.ProgramError)
                End Try
            End If
        Else
            MsgBox2.MsgBox3("Can't find application shortcut on the Program Menu.", MsgBox2.MsgType.ProgramError)
        End If


        ' The startup copy runs whatever happened to the desktop copy, and each failure is
        ' reported on its own.
        If AddToStartup = True Then

            If Dir(StartMenuPath & MyShortcutString) = MyShortcutString Then
                If Dir(StartUpPath & MyShortcutString) = MyShortcutString Then
                    'Skip 
                Else
                    Try
                        FileCopy(StartMenuPath & MyShortcutString, _
                                 StartUpPath & MyShortcutString)
                    Catch excep As Exception
                        MsgBox2.MsgBox3(excep.ToString, "Shortcut Copy", MsgBox2.MsgType.ProgramError)
                    End Try
                End If
            Else
                MsgBox2.MsgBox3("Can't find application shortcut on the Program Menu.", MsgBox2.MsgType.ProgramError)
            End If

        End If
    End Sub
End Class

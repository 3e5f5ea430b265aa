' Handles application-wide events: it warns when the network becomes unavailable and, at startup,
' puts a desktop shortcut in place for a freshly installed network-deployed build. The shortcut
' path is built from the executing assembly's company and description attributes, and the shortcut
' is copied from the Start Menu folder.
Namespace My

    Partial Friend Class MyApplication

#Region " My.Application Events "

        Private Sub MyApplication_NetworkAvailabilityChanged(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged
            ' The event is raised on every change in availability, but only the change to
            ' unavailable produces a message.
            If e.IsNetworkAvailable = False Then
                MsgBox2.MsgBoxA("Network Not Available")
            End If


        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Runs from the Startup event, before any form is shown.
            CheckForShortcut()

        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

        End Sub

        Private Shared Sub CheckForShortcut()
            ' Non-ClickOnce launches skip everything, because CurrentDeployment throws when the
            ' application is not network-deployed.
            If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
                Dim CurrentD As System.Deployment.Application.ApplicationDeployment
                CurrentD = System.Deployment.Application.ApplicationDeployment.CurrentDeployment
                'just installed
                If CurrentD.IsFirstRun Then
                    Dim lAsm As System.Reflection.Assembly
                    lAsm = System.Reflection.Assembly.GetExecutingAssembly()

                    Dim Company As String = String.Empty
                    Dim Name As String = String.Empty
                    ' A missing attribute leaves the matching string empty, which later blocks the
                    ' copy.
                    If (System.Attribute.IsDefined(lAsm, GetType(System.Reflection.AssemblyCompanyAttribute))) Then
                        Dim lAttr As System.Reflection.AssemblyCompanyAttribute
                        lAttr = CType((System.Attribute.GetCustomAttribute(lAsm, GetType(System.Reflection.AssemblyCompanyAttribute))), System.Reflection.AssemblyCompanyAttribute)
                        Company = lAttr.Company
                    End If

                    If (System.Attribute.IsDefined(lAsm, GetType(System.Reflection.AssemblyDescriptionAttribute))) Then
                        Dim lAttr As System.Reflection.AssemblyDescriptionAttribute
                        lAttr = CType((System.Attribute.GetCustomAttribute(lAsm, GetType(System.Reflection.AssemblyDescriptionAttribute))), System.Reflection.AssemblyDescriptionAttribute)
                        Name = lAttr.Description
                    End If

                    ' Both values form part of the paths, so the copy is skipped if either is
                    ' empty.
                    If Not Company.Length = 0 AndAlso Not Name.Length = 0 Then
                        Dim desktopLnkPath As String = String.Empty
                        ' For example, company "Tools" and description "Editor" give
                        ' Desktop\Editor.appref-ms, copied from Programs\Tools\Editor.appref-ms.
                        desktopLnkPath = _
                          Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) & _
                          "\" & Name & ".appref-ms"
                        Dim StartMenuPath As String = String.Empty
                        StartMenuPath = _
                          Environment.GetFolderPath(System.Environment.SpecialFolder.Programs) & _
                          "\" & Company & "\" & Name & ".appref-ms"
                        ' Overwrite is True, so an existing desktop file is replaced. If the Start
                        ' Menu file is missing, the exception escapes out of Startup.
                        System.IO.File.Copy(StartMenuPath, desktopLnkPath, True)
                    End If
                End If
            End If
        End Sub

#End Region

    End Class

End Namespace

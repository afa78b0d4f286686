' Reacts to an unhandled exception by showing its details in a critical German message box, then
' closing the main form in emergency mode and ending the application.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_UnhandledException(sender As Object, e As Global.Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MsgBox("Schwerer Ausnahmefehler." & vbCrLf & "Das Programm muss beendet werden. " & vbCrLf & "Bitte verständigen Sie den Support." & vbCrLf & vbCrLf & "Details:" & vbCrLf & e.Exception.ToString(), MsgBoxStyle.Critical, "Fehler")
            Dim mainWindow As Global.GarriZa.Main = CType(Me.MainForm, Global.GarriZa.Main)
            Try
                mainWindow.EmergencyExit = True
                mainWindow.Close()
            Catch ex As Exception
            Finally
                ' This is set in Finally so the application still exits when setting the flag or
                ' closing the main form throws, since the Catch block swallows that error.
                e.ExitApplication = True
            End Try
        End Sub

    End Class
End Namespace

Namespace My
    ' StartupNextInstance: a later start while the menu runs hands its argument to the running menu.
    Partial Friend Class MyApplication
        Private Sub MyApplication_StartupNextInstance(sender As Object, e As ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            If e.CommandLine.Count > 0 Then
                Forms.GSGameMenu.LoadFile(e.CommandLine(0))
            End If
        End Sub
    End Class
End Namespace

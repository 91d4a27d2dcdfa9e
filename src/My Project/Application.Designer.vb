Namespace My
    ' The start: the language selector opens the main window, and the program lives until the last
    ' form closes. Started with the one argument "adau", it opens the DSP register tool instead.
    Partial Friend Class MyApplication
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = False
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            If Me.CommandLineArgs.Count = 1 AndAlso Me.CommandLineArgs(0).ToLowerInvariant() = "adau" Then
                Me.MainForm = New Global.DalnoNor.formAdauTool()
            Else
                Me.MainForm = New Global.DalnoNor.formLangSelector()
            End If
        End Sub
    End Class
End Namespace

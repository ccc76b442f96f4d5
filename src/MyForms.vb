''' <summary>
''' Gives frmSettings the main window, which holds the email queue and reloads the settings.
''' </summary>
Public NotInheritable Class MyForms
    Private Shared ReadOnly mInstance As New MyForms

    Public Shared Function getInstance() As MyForms
        Return mInstance
    End Function

    Public Function getMailer() As frmMain
        Return My.Forms.frmMain
    End Function
End Class

Namespace TalneDex
    Public Module Program
        Public UserChangedPreferences As Boolean
        Public PreferencesUpdatedTime As Date

        Public Sub Main()
            'Under Mono a service call made while a forms synchronization context is installed can stall until its timeout
            WindowsFormsSynchronizationContext.AutoInstall = False
            Dim Config As New ConfigForm
            Config.ShowDialog()
        End Sub

        Public Sub LogEvent(ByVal Message As String, ByVal EventId As Integer, ByVal EntryType As EventLogEntryType)
            EventLog.WriteEntry("TalneDex", Message, EntryType, EventId)
        End Sub
    End Module
End Namespace

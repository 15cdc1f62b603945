Namespace vellaLix.UI
''' <summary>
''' Permission ids (Permissions.ID) that the screens name by feature when they call
''' MainForm.PermittedToRun.
''' </summary>
Public Enum USER_PERMISSION
    DeleteTask = 4024
End Enum

''' <summary>
''' Permission ids of the main window's administration and maintenance objects.
''' </summary>
Public Enum ApplicationObjectsEnum
    ReportView = 1024
    AdminMergeClients = 5013
End Enum

''' <summary>
''' Holder of the permission ids that the task screens name as MPHelp.Permissions.
''' </summary>
Public Class MPHelp
    Public Enum Permissions
        Tasks__Delete_Task = USER_PERMISSION.DeleteTask
    End Enum
End Class
End Namespace

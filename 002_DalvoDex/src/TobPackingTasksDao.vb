''' <summary>
''' Declares no members and holds no service instance, so it offers nothing to call.
''' </summary>
Public Class TobPackingTasksDao

End Class

''' <summary>
''' Holds two shared, process-wide values: a fixed list of property names (the optimistic-lock
''' fields, the created and updated stamps with their user and machine, and Photo) and the Guid of
''' the current user. Both are public fields, so any code can replace them.
''' </summary>
Public Class General
    Public Shared excluded As String() = New String() {"OptimisticLockField",
                                                        "OptimisticLockFieldInDataLayer",
                                                        "Created",
                                                           "Updated",
                                                           "CreatedBy",
                                                           "UpdatedBy",
                                                           "CreatedByMachine",
                                                           "UpdatedByMachine",
                                                           "Photo"}
    Public Shared CurrentUser As New System.Guid
End Class

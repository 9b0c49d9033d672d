''' <summary>
''' Caches the system temp folder path in shared dir_temp when dirtemp runs.
''' </summary>
Module Module_temp
    Public dir_temp As String
    Public Function dirtemp() As String
        dir_temp = System.IO.Path.GetTempPath()
        Return dir_temp
    End Function
End Module

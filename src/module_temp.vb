Module Module_temp
    Public dir_temp As String
    ''' <summary>
    ''' GetTempPath ends with a separator, so callers append a file name directly.
    ''' </summary>
    Public Function dirtemp() As String
        Dim tempDirectory As String = System.IO.Path.GetTempPath()
        dir_temp = tempDirectory
        Return dir_temp
    End Function
End Module

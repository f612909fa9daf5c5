''' <summary>
''' Globals that the forms read: the channel code, the report folder and the customer whose
''' salespeople frmChonNhanvienEdit lists.
''' </summary>
Module modMain
    Public cn As String = ""
    ''' <summary>
    ''' The Reports folder beside the exe, ending with a separator, as inphieu appends the file name.
    ''' </summary>
    Public gsReport As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Reports") & IO.Path.DirectorySeparatorChar
    Public gsMaKHNV As String = ""
End Module

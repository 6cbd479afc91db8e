''' <summary>
''' Holds the status monitor's window title as a module-wide constant.
''' </summary>
Module CXModel
    Public Const STR_TITLE As String = "XID8600i Status Monitor"
End Module

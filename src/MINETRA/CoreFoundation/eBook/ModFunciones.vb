Namespace MINETRA.CoreFoundation.eBook
Module ModFunciones
    ''' <summary>
    ''' Shared flag app-wide; the main menu sets it once it has loaded.
    ''' </summary>
    Public DesignMode As Boolean
End Module
End Namespace

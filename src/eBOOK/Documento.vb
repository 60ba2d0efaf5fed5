' Exposes one public integer, numdoc_bloque, shared across the whole project.
Namespace eBOOK
Module Documento
    Public numdoc_bloque As Integer
End Module
End Namespace

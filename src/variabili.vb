''' <summary>
''' Holds module-level values shared by the invoice, VIES and file routines.
''' </summary>
Module variabili

    Public dirdeskop As String

    Public las(24) As String
    Public imponi As String

    Public cassax, rite, ivan, spesa, IMPUS As Decimal
End Module

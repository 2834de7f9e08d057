''' <summary>
''' Shows the report CRC of a line of text and whether a line carrying one passes.
''' </summary>
Public Class CRCChecker
    Inherits Form
End Class

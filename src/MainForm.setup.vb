Imports NDde.Client
Imports System.IO.Ports

Partial Public Class config
    Inherits System.Windows.Forms.Form

End Class

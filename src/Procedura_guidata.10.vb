Option Explicit On
Option Infer Off
Imports Controlli
Imports ZedGraph
Imports System.IO.Ports

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region " Controlli form"

#End Region

End Class

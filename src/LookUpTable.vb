Option Strict Off
Option Explicit On

Public Class LookUpTable
	Public ID As Integer
	Public Descrizione As String

	Public Sub New(ByVal iID As Integer, ByVal sDescrizione As String)
		ID = iID
		Descrizione = sDescrizione
       End Sub

	''' <summary>
	''' List controls that display this object show its description rather than the type name.
	''' </summary>
	Public Overrides Function ToString() As String
		Return Descrizione
	End Function
End Class

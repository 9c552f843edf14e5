Partial Class dsLTPrimariato
	Partial Public Class LTPrimariatoDataTable

   
  End Class 
End Class

Option Strict Off
Option Explicit On 
Partial Public Class frmArrival
	Inherits parent
End Class

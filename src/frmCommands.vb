Option Strict Off
Option Explicit On
Partial Public Class frmCommands
	Inherits System.Windows.Forms.Form
End Class

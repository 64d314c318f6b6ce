Imports System.Data.OleDb

Partial Public Class Form0
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region
End Class

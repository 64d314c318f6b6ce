Imports System
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class Form0
    Inherits System.Windows.Forms.Form

End Class

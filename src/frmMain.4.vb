Option Strict Off
Option Explicit On

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
#Region "Lesson 3 Variables and Methods"
#End Region
#Region "Statics Panel Components"
#End Region

#Region "Hand Results Stats"
#End Region
End Class

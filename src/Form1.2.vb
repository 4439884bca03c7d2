#Region " Imports "

Imports System
Imports System.Math
Imports Microsoft.VisualBasic.ControlChars

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class

Imports System.Runtime.CompilerServices
Imports System.ComponentModel

Partial Public Class cntPopUp
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

#End Region


End Class

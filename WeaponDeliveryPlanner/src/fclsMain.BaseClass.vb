Imports System.Drawing.Drawing2D
Imports WeaponDeliveryPlanner.SharedDeclarations
Imports System.Math
Imports System.IO.Ports
Imports System.Net.Sockets
Imports BMS

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form


#Region "Component Declarations"
#End Region

End Class

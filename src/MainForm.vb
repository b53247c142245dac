Imports NationalInstruments.VisaNS
Imports DC1000_Control.Local_Resources
Imports System.ComponentModel
Imports System.Numerics


Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class

' Stand-in for the Microsoft Winsock ActiveX control (AxMSWinsockLib.AxWinsock). There is no COM
' here, and the program receives through UdpClient, so this plain control holds only what
' Form1's designer calls.
Namespace Global.AxMSWinsockLib
    Public Class AxWinsock
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

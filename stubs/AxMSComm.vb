' Stand-in for AxMSCommLib.AxMSComm, the ActiveX serial-port control (MSComm). Mono hosts no
' ActiveX control. The program's designer only places it on Form1 (OcxState, ContainingControl,
' ISupportInitialize); the code that used the port is not in the tree, so nothing more is here.
Imports System.ComponentModel

Namespace Global.AxMSCommLib

    Public Class AxMSComm
        Inherits Control
        Implements ISupportInitialize

        Private holder As ContainerControl

        ''' <summary>The form that holds the control, as ActiveX controls need it.</summary>
        Public WriteOnly Property ContainingControl() As ContainerControl
            Set(ByVal value As ContainerControl)
                holder = value
            End Set
        End Property

        ''' <summary>The ActiveX state blob (port settings). Nothing here reads it.</summary>
        Public WriteOnly Property OcxState() As AxHost.State
            Set(ByVal value As AxHost.State)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

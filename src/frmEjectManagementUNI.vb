Imports AW

''' <summary>
''' The ejections the universe server holds, listed and lifted as frmEjectManagement does the
''' world's.
''' </summary>
Public Class frmEjectManagementUNI
    Inherits frmEjectManagement

    Public Sub New()
        MyBase.New()
        Me.Name = "frmEjectManagementUNI"
        Me.Text = "Eject Management Universe"
    End Sub

    Protected Overrides Function EjectionNext() As Result
        Return Form1.greeterAW.UniverseEjectionNext()
    End Function

    Protected Overrides Function EjectionDelete() As Result
        Return Form1.greeterAW.UniverseEjectionDelete()
    End Function
End Class

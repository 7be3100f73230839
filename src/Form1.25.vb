Imports System.Runtime.InteropServices

Imports System.Threading
Imports System.ServiceModel
Imports AW


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Namespaces "

    ''' <summary>
    ''' Sort key for the address list: one IP and one user name, ordered by IP first and then by
    ''' name.
    ''' </summary>
    Public Class MyObject
        Implements IComparable
        ''' <summary>
        ''' Both fields must be set before sorting, because CompareTo calls a method on IPSortIP
        ''' directly.
        ''' </summary>
        Public IPSortIP, IPSortName As String

        Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
            ' Nothing also fails this type test, so comparing against Nothing throws instead of
            ' returning a positive value.
            If Not (TypeOf obj Is MyObject) Then Throw New Exception("Object is not MyObject")
            Dim Other As MyObject = CType(obj, MyObject)
            Dim Result As Integer = IPSortIP.CompareTo(Other.IPSortIP)
            If (Result = 0) Then
                ' Only equal IPs reach the name comparison, so users who share an address sort
                ' alphabetically. String.Compare places a Nothing name before any text.
                Result = String.Compare(IPSortName, Other.IPSortName)
            End If
            Return Result
        End Function
    End Class

    ''' <summary>
    ''' Win32 entry points declared with Auto, so the runtime picks the character set for the
    ''' platform.
    ''' </summary>
    Public Class User32
        'API to get the handle of the current form
        Public Declare Auto Function GetActiveWindow Lib "user32" () As Integer
        'API to allow us to pass the handle of the current window to SetActiveWindow
        Public Declare Auto Function SetActiveWindow Lib "user32" Alias _
            "SetActiveWindow" (ByVal hwnd As Integer) As Integer
    End Class
#End Region

    Private Delegate Sub DutyCheck(ByVal text As String, ByVal bold As Boolean)

End Class

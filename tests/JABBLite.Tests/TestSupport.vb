Imports System.Threading

' What the tests share: the program's own default form instances, and a message pump that lets
' the program's timers (Form1.AWTimer, which raises the SDK's events) run while a test waits.
<Assembly: Apartment(ApartmentState.STA)>

Friend Module TestSupport

    Friend ReadOnly Property Forms As JABB_Lite.My.MyProject.MyForms
        Get
            Return JABB_Lite.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Pumps window messages until the condition holds; False when the time runs out.</summary>
    Friend Function PumpUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Thread.Sleep(20)
        Loop While Now < deadline
        Return condition()
    End Function

    ''' <summary>A path in the program's folder (Application.StartupPath), where it keeps its data files.</summary>
    Friend Function DataPath(ByVal name As String) As String
        Return Path.Combine(Application.StartupPath, name)
    End Function
End Module

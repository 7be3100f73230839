' Stands in for the IInstance interface of the AW SDK wrapper: what the event handlers in src/ call
' on their sender, and the delegates of the instance's events and callbacks.
Namespace AW

    ''' <summary>
    ''' The delegate of every Event... of an Instance. The sender is an Instance, so handlers may
    ''' take it as Instance or as IInstance.
    ''' </summary>
    Public Delegate Sub InstanceEventHandler(ByVal sender As Instance)

    ''' <summary>
    ''' The delegate of every Callback... of an Instance: the result of an earlier call (handlers
    ''' may take it as Result or as Integer).
    ''' </summary>
    Public Delegate Sub InstanceCallbackHandler(ByVal sender As Instance, ByVal [error] As Result)

    Public Interface IInstance
        Inherits IDisposable

        ReadOnly Property Attributes As InstanceAttributes

        Function GetInt(ByVal attribute As Global.AW.Attributes) As Integer
        Sub SetInt(ByVal attribute As Global.AW.Attributes, ByVal value As Integer)
        Function GetString(ByVal attribute As Global.AW.Attributes) As String
        Sub SetString(ByVal attribute As Global.AW.Attributes, ByVal value As String)
        Function GetBool(ByVal attribute As Global.AW.Attributes) As Boolean
        Sub SetBool(ByVal attribute As Global.AW.Attributes, ByVal value As Boolean)
        Sub SetFloat(ByVal attribute As Global.AW.Attributes, ByVal value As Single)

        Function Login() As Result
        Function Enter(ByVal world As String) As Result
        Function StateChange() As Result
        Function Say(ByVal message As String) As Result
        Function SayChannel(ByVal channel As ChatChannels, ByVal message As String) As Result
        Function Whisper(ByVal session As Integer, ByVal message As String) As Result
        Function ConsoleMessage() As Result
        Function ConsoleMessage(ByVal session As Integer) As Result
        Function Teleport(ByVal session As Integer) As Result
        Function UrlSend(ByVal session As Integer, ByVal url As String) As Result
        Function Address(ByVal session As Integer) As Result
        Function HasWorldRight(ByVal citizen As Integer, ByVal right As Global.AW.Attributes) As Boolean
        Function CitizenAttributesByNumber(ByVal citizen As Integer) As Result
        Function CitizenAttributesByName(ByVal name As String) As Result
        Function WorldList() As Result
        Function WorldEject() As Result
        Function WorldAttributesChange() As Result
        Function UniverseAttributesChange() As Result
        Function Listen(ByVal channels As ChatChannels) As Result
        Function HudCreate() As Result
        Function HudDestroy(ByVal session As Integer, ByVal id As Integer) As Result
        Function Query(ByVal sectorX As Integer, ByVal sectorZ As Integer, ByVal sequence As Integer(,)) As Result
        Function Query5x5(ByVal sectorX As Integer, ByVal sectorZ As Integer, ByVal sequence As Integer(,)) As Result
        Function CellNext() As Result
        Function ObjectAdd() As Result
        Function ObjectDelete() As Result
        Function ObjectLoad() As Result
        Function ObjectQuery() As Result
        Function DeleteAllObjects() As Result
        Function WorldEjectionNext() As Result
        Function WorldEjectionDelete() As Result
        Function UniverseEjectionNext() As Result
        Function UniverseEjectionDelete() As Result
    End Interface

End Namespace

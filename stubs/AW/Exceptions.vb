' Stands in for the exceptions of the AW SDK wrapper (SDKWrapperException(Of T) with ErrorCode,
' InstanceAttributeException, InstanceCreationFailedException), written from the callers in src/.
Namespace AW

    Public Class SDKWrapperException(Of T)
        Inherits Exception

        Private ReadOnly _errorCode As Result

        Public Sub New(ByVal errorCode As Result, ByVal message As String)
            MyBase.New(message)
            _errorCode = errorCode
        End Sub

        Public ReadOnly Property ErrorCode As Result
            Get
                Return _errorCode
            End Get
        End Property

    End Class

    ''' <summary>Thrown when the server refuses a call on an instance (the code is in ErrorCode).</summary>
    Public Class InstanceAttributeException
        Inherits SDKWrapperException(Of InstanceAttributeException)

        Public Sub New(ByVal errorCode As Result, ByVal message As String)
            MyBase.New(errorCode, message)
        End Sub

    End Class

    ''' <summary>Thrown by Login when no connection to the host and port given to New can be made.</summary>
    Public Class InstanceCreationFailedException
        Inherits SDKWrapperException(Of InstanceCreationFailedException)

        Public Sub New(ByVal errorCode As Result, ByVal message As String)
            MyBase.New(errorCode, message)
        End Sub

    End Class

End Namespace

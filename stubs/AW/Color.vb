' Stands in for AW.Color of the AW SDK wrapper. Files that import AW write Color.Red,
' Color.FromArgb(...) and so on meaning System.Drawing.Color, so this type offers those members and
' converts both ways with System.Drawing.Color and with Integer (ARGB). The named colours are
' System.Drawing colours, so late binding (Mono's does not use these conversions) takes them too.
Namespace AW

    ''' <summary>
    ''' Holds one System.Drawing.Color, which the channel properties, ToArgb, ToString and the
    ''' conversions read or wrap. The Integer conversions go through ToArgb and FromArgb. = and
    ''' &lt;&gt; compare only the ARGB value, so a named colour equals an unnamed one with the same
    ''' channels, unlike System.Drawing.Color's own equality, which also compares names.
    ''' </summary>
    Public Structure Color

        Private ReadOnly _value As System.Drawing.Color

        Public Sub New(ByVal value As System.Drawing.Color)
            _value = value
        End Sub

        Public ReadOnly Property A As Byte
            Get
                Return _value.A
            End Get
        End Property

        Public ReadOnly Property R As Byte
            Get
                Return _value.R
            End Get
        End Property

        Public ReadOnly Property G As Byte
            Get
                Return _value.G
            End Get
        End Property

        Public ReadOnly Property B As Byte
            Get
                Return _value.B
            End Get
        End Property

        Public ReadOnly Property Name As String
            Get
                Return _value.Name
            End Get
        End Property

        Public Function ToArgb() As Integer
            Return _value.ToArgb()
        End Function

        Public Overrides Function ToString() As String
            Return _value.ToString()
        End Function

        Public Shared Function FromArgb(ByVal argb As Integer) As Color
            Return New Color(System.Drawing.Color.FromArgb(argb))
        End Function

        Public Shared Function FromArgb(ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer) As Color
            Return New Color(System.Drawing.Color.FromArgb(red, green, blue))
        End Function

        Public Shared Function FromArgb(ByVal alpha As Integer, ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer) As Color
            Return New Color(System.Drawing.Color.FromArgb(alpha, red, green, blue))
        End Function

        Public Shared ReadOnly Property Black As System.Drawing.Color
            Get
                Return System.Drawing.Color.Black
            End Get
        End Property

        Public Shared ReadOnly Property Blue As System.Drawing.Color
            Get
                Return System.Drawing.Color.Blue
            End Get
        End Property

        Public Shared ReadOnly Property Chocolate As System.Drawing.Color
            Get
                Return System.Drawing.Color.Chocolate
            End Get
        End Property

        Public Shared ReadOnly Property DarkCyan As System.Drawing.Color
            Get
                Return System.Drawing.Color.DarkCyan
            End Get
        End Property

        Public Shared ReadOnly Property Gray As System.Drawing.Color
            Get
                Return System.Drawing.Color.Gray
            End Get
        End Property

        Public Shared ReadOnly Property Red As System.Drawing.Color
            Get
                Return System.Drawing.Color.Red
            End Get
        End Property

        Public Shared ReadOnly Property Sienna As System.Drawing.Color
            Get
                Return System.Drawing.Color.Sienna
            End Get
        End Property

        Public Shared ReadOnly Property Transparent As System.Drawing.Color
            Get
                Return System.Drawing.Color.Transparent
            End Get
        End Property

        Public Shared ReadOnly Property White As System.Drawing.Color
            Get
                Return System.Drawing.Color.White
            End Get
        End Property

        Public Shared Widening Operator CType(ByVal value As Color) As System.Drawing.Color
            Return value._value
        End Operator

        Public Shared Widening Operator CType(ByVal value As System.Drawing.Color) As Color
            Return New Color(value)
        End Operator

        Public Shared Widening Operator CType(ByVal value As Color) As Integer
            Return value._value.ToArgb()
        End Operator

        Public Shared Widening Operator CType(ByVal value As Integer) As Color
            Return New Color(System.Drawing.Color.FromArgb(value))
        End Operator

        Public Shared Operator =(ByVal left As Color, ByVal right As Color) As Boolean
            Return left._value.ToArgb() = right._value.ToArgb()
        End Operator

        Public Shared Operator <>(ByVal left As Color, ByVal right As Color) As Boolean
            Return Not left = right
        End Operator

    End Structure

End Namespace

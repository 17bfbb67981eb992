''' <summary>
''' A visitor origin whose daily Volume feeds the first conversion stage.
''' </summary>
<Serializable()> Public Class TrafficSource
    Dim LocalTitle As String
    Dim LocalDescription As String
    Dim LocalType As TrafficType
    Dim LocalVolume As Double
    Dim LocalVisitorPrice As Double

    ''' <summary>Short name to identify the source of the traffic</summary>
    Public Property Title() As String
        Get
            Return LocalTitle
        End Get
        Set(ByVal value As String)
            LocalTitle = value
        End Set
    End Property

    ''' <summary>Longer notes to further identify the traffic source (optional)</summary>
    Public Property Description() As String
        Get
            Return LocalDescription
        End Get
        Set(ByVal value As String)
            LocalDescription = value
        End Set
    End Property

    ''' <summary>Specifies if the traffic source is organic or paid</summary>
    Public Property Type() As TrafficType
        Get
            ' An unset field compares equal to Nothing (zero), so a zero-valued TrafficType member
            ' also reads back as Organic.
            If LocalType = Nothing Then
                LocalType = TrafficType.Organic
            End If
            Return LocalType
        End Get
        Set(ByVal value As TrafficType)
            LocalType = value
        End Set
    End Property

    ''' <param name="Volume">Sets the unique visitor count. Must be a unique count per day, otherwise result will always be impractical. Must be greater than zero</param>
    ''' <summary>Returns the input value for conversion</summary>
    Public Property Volume() As Double
        Get
            Return LocalVolume
        End Get
        Set(ByVal value As Double)
            ' Any value is accepted here. The greater-than-zero rule is not checked in this
            ' setter.
            LocalVolume = value
        End Set
    End Property

    ''' <param name="VisitorPrice">Sets the visitor price value (in monetary units). Can be a fixed or average CPC. Must be greater than zero if source type is Paid</param>
    Public Property VisitorPrice() As Double
        Get
            Return LocalVisitorPrice
        End Get
        Set(ByVal value As Double)
            ' Any value is accepted regardless of Type. The Paid requirement is not checked in
            ' this class.
            LocalVisitorPrice = value
        End Set
    End Property
End Class

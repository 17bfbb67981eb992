''' <summary>
''' Both lists are Nothing until assigned. Every item placed in them must also be serializable, or
''' saving the store fails.
''' </summary>
<Serializable()> Public Class DataStore

    Dim LocalStoreConversionNodes As ArrayList
    Dim LocalStoreVisitorSources As ArrayList

    Public Property StoreConversionNodes() As System.Collections.ArrayList
        Get
            Return LocalStoreConversionNodes
        End Get
        Set(ByVal value As System.Collections.ArrayList)
            LocalStoreConversionNodes = value
        End Set
    End Property

    Public Property StoreVisitorSources() As System.Collections.ArrayList
        Get
            Return LocalStoreVisitorSources
        End Get
        Set(ByVal value As System.Collections.ArrayList)
            LocalStoreVisitorSources = value
        End Set
    End Property

End Class

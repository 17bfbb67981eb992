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

''' <summary>
''' Lets a project file name only the types that a saved DataStore holds, so opening a file builds
''' no other object; any other type refuses the file.
''' </summary>
Friend Class DataStoreBinder
    Inherits System.Runtime.Serialization.SerializationBinder

    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
        For Each Allowed As Type In New Type() {GetType(DataStore), GetType(ConversionNode), GetType(TrafficSource), GetType(TrafficDescriptor), GetType(TrafficType), GetType(ArrayList)}
            If Allowed.FullName = typeName Then Return Allowed
        Next
        Throw New System.Runtime.Serialization.SerializationException("Not a ZenConversion project: " & typeName)
    End Function
End Class

' DeepClone copies an object graph by serializing it with BinaryFormatter into memory and reading
' it back; every type in the graph must be serializable, or Serialize throws.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO

Public Module ObjectExtension
    ''' <summary>
    ''' ディープコピーを返す
    ''' </summary>
    Public Function DeepClone(Of T)(ByVal src As T) As T

        Using ms As MemoryStream = New MemoryStream()
            Dim bf As BinaryFormatter = New BinaryFormatter()
            bf.Serialize(ms, src)
            ms.Seek(0, SeekOrigin.Begin)

            Return CType(bf.Deserialize(ms), T)

        End Using
    End Function
End Module

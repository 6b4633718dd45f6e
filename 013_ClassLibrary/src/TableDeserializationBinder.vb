Imports System.Runtime.Serialization

''' <summary>
''' Binds only the types that a DataTable, DataSet or ArrayList of plain values carries in binary form
''' (clsSendRecvDT, ClientServer.clsSendRecv); any other type in the received bytes stops the deserialization
''' before an object of it is built.
''' </summary>
Public NotInheritable Class TableDeserializationBinder
    Inherits SerializationBinder

    ' UnitySerializationHolder carries a column's DataType and DBNull.Value.
    Private Shared ReadOnly m_aTypes As Type() = {GetType(Object), GetType(String), GetType(DateTime), GetType(Decimal), _
                                                  GetType(TimeSpan), GetType(Guid), GetType(ArrayList), GetType(Hashtable), _
                                                  GetType(BitArray), GetType(Version), GetType(DataTable), GetType(DataSet), _
                                                  GetType(PropertyCollection), Type.GetType("System.UnitySerializationHolder")}

    Public Overrides Function BindToType(ByVal sAssemblyName As String, ByVal sTypeName As String) As Type
        Dim tyType As Type = Type.GetType(String.Format("{0}, {1}", sTypeName, sAssemblyName))
        If tyType Is Nothing OrElse IsPermittedType(tyType, m_aTypes) = False Then
            Throw New SerializationException("Type is not permitted in a data packet: " & sTypeName)
        End If
        Return tyType
    End Function

    ''' <summary>True for a primitive, an enum, one of aTypes, or an array of these.</summary>
    Public Shared Function IsPermittedType(ByVal tyType As Type, ByVal aTypes As Type()) As Boolean
        ' Arrays are checked by their element type.
        Do While tyType.IsArray
            tyType = tyType.GetElementType()
        Loop
        Return tyType.IsPrimitive OrElse tyType.IsEnum OrElse Array.IndexOf(aTypes, tyType) >= 0
    End Function
End Class

Imports System.Xml.Serialization

''' <summary>
''' Reads and writes a PersonalData as the XML of a .wrf file.
''' </summary>
Public Class ProjectSerializer

    Public Shared Function Deserialize(ByVal path As String) As PersonalData
        Using reader As New IO.StreamReader(path)
            Return CType(New XmlSerializer(GetType(PersonalData)).Deserialize(reader), PersonalData)
        End Using
    End Function

    Public Shared Sub Serialize(ByVal pd As PersonalData, ByVal path As String)
        Using writer As New IO.StreamWriter(path)
            Dim serializer As New XmlSerializer(GetType(PersonalData))
            serializer.Serialize(writer, pd)
        End Using
    End Sub
End Class

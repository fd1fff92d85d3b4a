' Stand-in for the Chilkat JSON classes, which no registry here serves. It holds only the members
' that FormDashboard.TampilNotif calls and hands the parsing on to Newtonsoft.Json.
Imports Newtonsoft.Json.Linq

Public Class StringBuilder
    Private ReadOnly text As New System.Text.StringBuilder()

    Public Function Append(value As String) As Boolean
        text.Append(value)
        Return True
    End Function

    Public Function GetAsString() As String
        Return text.ToString()
    End Function
End Class

Public Class JsonArray
    Private items As New JArray()

    Public Function LoadSb(sb As StringBuilder) As Boolean
        Try
            items = JArray.Parse(sb.GetAsString())
            Return True
        Catch ex As Newtonsoft.Json.JsonException
            Return False
        End Try
    End Function

    Public ReadOnly Property Size As Integer
        Get
            Return items.Count
        End Get
    End Property

    Public Function ObjectAt(index As Integer) As JsonObject
        Return New JsonObject(CType(items(index), JObject))
    End Function
End Class

Public Class JsonObject
    Private ReadOnly json As JObject

    Public Sub New(json As JObject)
        Me.json = json
    End Sub

    Public Function StringOf(name As String) As String
        Dim value = json(name)
        Return If(value Is Nothing, Nothing, value.ToString())
    End Function
End Class

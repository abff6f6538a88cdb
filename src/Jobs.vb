' Holds one job listing as string fields for Json.NET.
Imports Newtonsoft.Json

''' <summary>
''' OptIn: properties lacking JsonProperty are ignored when serializing or deserializing.
''' </summary>
<JsonObject(MemberSerialization.OptIn)>
Public Class Jobs
    <JsonProperty>
    Public Property Id As String

    <JsonProperty>
    Public Property Company As String

    <JsonProperty>
    Public Property Title As String

    <JsonProperty>
    Public Property Location As String

    <JsonProperty>
    Public Property Team As String

    <JsonProperty>
    Public Property Category As String

    ''' <summary>
    ''' Kept as text; no numeric check is made.
    ''' </summary>
    <JsonProperty>
    Public Property PayRate As String
End Class

' Nested classes give Newtonsoft.Json the shape of a response with a result, an error, an id and
' call and query counters. Deserializing into Rootobject fills the whole tree in one pass:
' Rootobject holds a Result, and that Result holds a list of Lead records.
Imports Newtonsoft.Json

Public Class SSJsonModel
    Public Class Rootobject
        ''' <summary>
        ''' The JSON key "result" binds to Result1 through the attribute, so renaming the property
        ''' keeps the binding but changing the string breaks it.
        ''' </summary>
        <JsonProperty("result")> Public Property Result1 As Result
        ''' <summary>
        ''' Typed Object, so whatever token "error" holds is kept without a fixed shape; it stays
        ''' Nothing when the key is absent.
        ''' </summary>
        <JsonProperty("error")> Public Property Err As Object
        Public Property id As Integer
        Public Property callCount As String
        Public Property queryLimit As String
    End Class

    Public Class Result
        ''' <summary>
        ''' Stays Nothing if the payload has no "lead" key, so check it before iterating.
        ''' </summary>
        <JsonProperty("lead")> Public Property lead As List(Of Lead)
    End Class

    ''' <summary>
    ''' Properties without attributes bind to JSON keys by property name, which Newtonsoft matches
    ''' case-insensitively by default.
    ''' </summary>
    Public Class Lead
        Public Property id As String
        ''' <summary>
        ''' Members typed Object accept any token, so their values may be strings, numbers, nested
        ''' objects or Nothing and need converting before use.
        ''' </summary>
        Public Property accountID As Object
        Public Property ownerID As Object
        Public Property companyName As String
        Public Property title As Object
        Public Property firstName As String
        Public Property lastName As String
        Public Property street As Object
        Public Property city As Object
        Public Property country As Object
        Public Property state As Object
        Public Property zipcode As Object
        Public Property emailAddress As String
        Public Property website As String
        Public Property phoneNumber As Object
        Public Property officePhoneNumber As Object
        Public Property phoneNumberExtension As Object
        Public Property mobilePhoneNumber As String
        Public Property faxNumber As Object
        Public Property description As Object
        Public Property campaignID As Object
        Public Property trackingID As String
        Public Property industry As Object
        Public Property active As String
        Public Property isQualified As Object
        Public Property isContact As String
        Public Property isCustomer As String
        Public Property status As String
        Public Property updateTimestamp As Object
        Public Property createTimestamp As Object
        Public Property leadScoreWeighted As String
        Public Property leadScore As String
        Public Property isUnsubscribed As String
        Public Property leadStatus As String
        Public Property persona As String
        ''' <summary>
        ''' These suffixed names must stay exactly as written, because each name is the JSON key it
        ''' binds to.
        ''' </summary>
        Public Property services_requested_5d8b703ac169b As String
        Public Property sector_5d8b71550f990 As String
        Public Property cv_or_portfolio_5d8b719470dc3 As String
        Public Property tags_5db709110d510 As String
        Public Property opt_in_date_5db726722cf5c As Object
        Public Property subject_5db99e5a71184 As String
        Public Property location_5db99ea12f464 As String
        Public Property preferred_call_time_5db99f3dbd7a9 As String
        Public Property source_5dc0ff6ade714 As String
        Public Property status_1_5dc0ff6af1050 As String
        Public Property status_2_5dc0ff6af34b8 As String
        Public Property event_attended_shown_interest_5dd5683c89968 As String
        Public Property event_topic_group_5dd56b138bce2 As String
        Public Property subscribed_to_newsletter_5ddef1b111b71 As String
        Public Property disrupting_hr_event_date_5df23677a563d As String
    End Class

End Class

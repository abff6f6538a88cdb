' Declares private fields that record yes/no answers, such as whether the person can start now,
' drives, is eligible for the UK, has forklift or HGV experience, or does agency work, together
' with detail fields for most of those answers.
Imports System.Data.SqlClient
Imports CryptoRandom
Imports Newtonsoft.Json
Imports RestSharp
Public Class Profile
    ''' <summary>
    ''' Fields come in pairs: a Boolean answer, then a detail field whose name ends in Text.
    ''' </summary>
    Private canStartNow1 As Boolean
    Private driver1 As Boolean
    Private ukEligible1 As Boolean
    Private industrialClean1 As Boolean
    Private ppPreviously1 As Boolean
    Private ppPreviouslyText As String
    Private workingNow1 As Boolean
    Private workingNowText1 As String
    Private workAway1 As Boolean
    Private workAwayText1 As String
    Private qualifieldQE1 As Boolean
    Private qualifiedQEText1 As Boolean
    Private productionLine1 As Boolean
    Private productionLineText1 As String
    Private teamLeader1 As Boolean
    Private teamLeaderText1 As Boolean
    Private flt1 As Boolean
    Private fltText As String
    Private hgv1 As Boolean
    Private hgvText1 As String
    Private qiPreviously1 As Boolean
    Private qiPreviouslyText As String
    Private injectionMould1 As Boolean
    Private injectionMouldText As Boolean
    Private hsQuals As Boolean
    Private hsQualsText As Boolean
    Private agencyWork1 As Boolean
    Private agencyWorkText1 As String

End Class

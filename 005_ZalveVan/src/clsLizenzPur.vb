' Plain data holder for one licence: name, key, location, type, extra key, validity dates,
' last-open time and status. The licence classes create an empty instance, hand it to a wizard
' form and read Status afterwards. Because it is a reference type, values the form sets are
' visible to the caller once the dialog closes.
Option Strict Off
Option Explicit On
Imports System.Xml.Serialization

Public Class clsLizenzPur

    Private c_Name As String
    Public Property Name As String
        Get
            Name = c_Name
        End Get
        Set(ByVal Value As String)
            c_Name = Value
        End Set
    End Property

    Private c_Lizenzkey As String
    Public Property Lizenzkey As String
        Get
            Lizenzkey = c_Lizenzkey
        End Get
        Set(ByVal Value As String)
            c_Lizenzkey = Value
        End Set
    End Property


    Private c_Ort As String
    Public Property Ort As String
        Get
            Ort = c_Ort
        End Get
        Set(ByVal Value As String)
            c_Ort = Value
        End Set
    End Property

    Private c_Lizenzart As String
    Public Property Lizenzart As String
        Get
            Lizenzart = c_Lizenzart
        End Get
        Set(ByVal Value As String)
            c_Lizenzart = Value
        End Set
    End Property

    Private c_LizenzkeyZusatz As String
    Public Property LizenzkeyZusatz As String
        Get
            LizenzkeyZusatz = c_LizenzkeyZusatz
        End Get
        Set(ByVal Value As String)
            c_LizenzkeyZusatz = Value
        End Set
    End Property


    ''' <summary>
    ''' Nullable dates: Nothing means the date is not known, distinct from DateTime.MinValue.
    ''' </summary>
    Private c_datGueltigAb As Nullable(Of DateTime)
    Public Property GueltigAb As Nullable(Of DateTime)
        Get
            Return c_datGueltigAb
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            c_datGueltigAb = Value
        End Set
    End Property

    Private c_datGueltigBis As Nullable(Of DateTime)
    Public Property GueltigBis As Nullable(Of DateTime)
        Get
            Return c_datGueltigBis
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            c_datGueltigBis = Value
        End Set
    End Property

    Private c_datLastOpen As Nullable(Of DateTime)
    Public Property LastOpen As Nullable(Of DateTime)
        Get
            Return c_datLastOpen
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            c_datLastOpen = Value
        End Set
    End Property

    ''' <summary>
    ''' Callers inspect this after the wizard closes; only this setter changes it.
    ''' </summary>
    Private c_Status As String
    Public Property Status As String
        Get
            Status = c_Status
        End Get
        Set(ByVal Value As String)
            c_Status = Value
        End Set
    End Property

    ''' <summary>
    ''' Sets name, key, location and type; Status, LizenzkeyZusatz and the three dates start as
    ''' Nothing until their setters are used.
    ''' </summary>
    Public Sub New(ByVal n_Name As String, ByVal n_Lizenzkey As String, ByVal n_Ort As String, ByVal n_Lizenzart As String, ByVal n_Status As String)

        c_Name = n_Name
        c_Lizenzkey = n_Lizenzkey
        c_Ort = n_Ort
        c_Lizenzart = n_Lizenzart

    End Sub

End Class

' Replacement for the outside class NetworkInformation that modClientInfo uses: written from its callers only.
' It tells whether the local computer belongs to a domain (the DNS domain the system reports) and names it.
Imports System.Net.NetworkInformation

Public Class NetworkInformation
    Public Enum JoinStatus
        Unknown
        Unjoined
        Workgroup
        Domain
    End Enum

    Private ReadOnly strDomainName As String

    Private Sub New(ByVal domain As String)
        strDomainName = domain
    End Sub

    Public Shared ReadOnly Property LocalComputer() As NetworkInformation
        Get
            Return New NetworkInformation(IPGlobalProperties.GetIPGlobalProperties().DomainName)
        End Get
    End Property

    Public ReadOnly Property Status() As JoinStatus
        Get
            If String.IsNullOrEmpty(strDomainName) Then Return JoinStatus.Unjoined
            Return JoinStatus.Domain
        End Get
    End Property

    Public ReadOnly Property DomainName() As String
        Get
            Return strDomainName
        End Get
    End Property
End Class

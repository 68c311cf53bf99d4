' Defines plain data classes that XmlSerializer maps to and from XML types in one shared
' namespace, for the message exchange that System.Web.Services carries. None of these classes has
' methods or logic. Each public field becomes an XML element named after the field, so a class
' holds exactly the values that one message carries. Several classes pair a Boolean and a String
' with their payload, which is a DataSet, a byte array or a set of key strings. With Option Strict
' Off, assignments to these fields may convert types implicitly at run time instead of failing to
' compile.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The namespace places this type in the XML schema namespace the serializer writes and expects.
''' Renaming a field or changing this namespace changes the XML, so both sides of the exchange must
''' change together.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://msdn.microsoft.com/vbasic/")>  _
Public Class ReaderVersion
    
    Public strMeldung As String
    
    Public strVersion As String
    
    Public strPfad As String
    
    ''' <summary>
    ''' Declared Long, so the serializer writes it as a 64-bit xs:long, and under Option Strict Off
    ''' any fractional value assigned here is rounded to a whole number.
    ''' </summary>
    Public dblFileSize As Long
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://msdn.microsoft.com/vbasic/")>  _
Public Class AppAngebot
    
    Public strMeldung As String
    
    Public bolInOrdnung As Boolean
    
    ''' <summary>
    ''' DataSet serializes through its own XML handling and carries its schema and rows together, so
    ''' the receiver gets typed tables without a separate schema.
    ''' </summary>
    Public dsAngebot As System.Data.DataSet
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://msdn.microsoft.com/vbasic/")>  _
Public Class UpdateWebBegin
    
    Public bolInOrdnung As Boolean
    
    Public strMeldung As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://msdn.microsoft.com/vbasic/")>  _
Public Class UpdateWebFileIndexDetail
    
    Public strMeldung As String
    
    Public bolInOrdnung As Boolean
    
    Public dsIndex As System.Data.DataSet
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://msdn.microsoft.com/vbasic/")>  _
Public Class UpdateWebFileDetail
    
    ''' <summary>
    ''' The byte array travels as base64 text, where every 3 bytes become 4 characters, so a
    ''' 3,000-byte file takes 4,000 characters in the message.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public bytFile() As Byte
    
    Public dblFileSize As Long
    
    Public strMeldung As String
    
    Public bolInOrdnung As Boolean
    
    Public strIDIndex As String
    
    Public strName As String
    
    Public strMD5 As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://msdn.microsoft.com/vbasic/")>  _
Public Class UpdateWebFileDaten
    
    Public dblFileSize As Long
    
    Public strMeldung As String
    
    Public bolInOrdnung As Boolean
    
    Public strIDIndex As String
    
    Public strName As String
    
    Public strMD5 As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://msdn.microsoft.com/vbasic/")>  _
Public Class UpdateWebDetail
    
    Public dsServerDaten As System.Data.DataSet
    
    Public strMeldung As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://msdn.microsoft.com/vbasic/")>  _
Public Class UpdateWebServStart
    
    Public bolInOrdnung As Boolean
    
    Public strMeldung As String
    
    Public strIntern As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://msdn.microsoft.com/vbasic/")>  _
Public Class CheckAppLizenzDetail
    
    ''' <summary>
    ''' Date fields serialize as xs:dateTime. Being a value type, an unset field is still written,
    ''' with Date's default of 1 January 0001, rather than being left out.
    ''' </summary>
    Public datStichdatum As Date
    
    Public bolGueltig As Boolean
    
    Public strMeldung As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://msdn.microsoft.com/vbasic/")>  _
Public Class AppLizenzWebDetail
    
    Public intAppLizenznummer As Long
    
    Public strKunde As String
    
    Public strOrt As String
    
    Public strAppLizenzkey As String
    
    Public strAppRegistrierkey As String
    
    Public strAppFreischaltkey As String
    
    Public intApplicationnummer As Long
    
    Public intLizenzart As Long
    
    Public strMeldung As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://msdn.microsoft.com/vbasic/")>  _
Public Class CheckLizenzDetail
    
    Public datStichdatum As Date
    
    Public datLetztesStichdatum As Date
    
    Public bolGueltig As Boolean
    
    Public strMeldung As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://msdn.microsoft.com/vbasic/")>  _
Public Class LizenzWebDetail
    
    Public intLizenznummer As Long
    
    Public strKunde As String
    
    Public strOrt As String
    
    Public strLizenzkey As String
    
    Public strRegistrierkey As String
    
    Public strFreischaltkey As String
    
    Public strLizenzkeyZusatz As String
    
    Public strIDLizenztyp As String
    
    Public intLizenzart As Long
    
    Public intIDProduktgruppe As Long
    
    Public strMeldung As String
End Class

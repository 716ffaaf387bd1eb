' Lists the kinds of operation a caller can request. XmlSerializer writes them by member name, so
' renaming a member changes the serialized values.
Option Strict Off
Option Explicit On


Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebReference
    
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum enuOperation_Type
        
        ADDNEW
        
        UPDATE
        
        DELETE
        
        SEARCH
        
        CANCEL
        
        NULL
    End Enum
    
End Namespace

' Holds one user's session details (branch, database connection string, user and group
' identifiers, status, department, host name and IP) as a plain XML-serializable type. Each public
' property reads and writes a private backing field directly, with no validation. XmlSerializer
' maps the public properties, not the fields, to XML elements in the tempuri.org namespace.
' Integer members start at 0 and string members at Nothing until they are set.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebReference
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger skip these accessors when stepping, and
    ''' DesignerCategory "code" stops the designer from opening the class as a visual component.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class Session
        
        ''' <summary>
        ''' The backing fields carry no serialization attributes, so renaming a field leaves the XML
        ''' unchanged, but renaming its property changes the element name.
        ''' </summary>
        Private branch_IDField As Integer
        
        Private connectionStrField As String
        
        Private userindexField As String
        
        Private usernameField As String
        
        Private userFullNameField As String
        
        Private group_indexField As String
        
        Private groupUser_IndexField As String
        
        Private status_idField As Integer
        
        Private department_IndexField As String
        
        Private host_NameField As String
        
        Private host_IPField As String
        
        Public Property Branch_ID() As Integer
            Get
                Return Me.branch_IDField
            End Get
            Set
                Me.branch_IDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The connection string is serialized like every other property, so any value set here is
        ''' written into the XML.
        ''' </summary>
        Public Property ConnectionStr() As String
            Get
                Return Me.connectionStrField
            End Get
            Set
                Me.connectionStrField = value
            End Set
        End Property
        
        Public Property Userindex() As String
            Get
                Return Me.userindexField
            End Get
            Set
                Me.userindexField = value
            End Set
        End Property
        
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property UserFullName() As String
            Get
                Return Me.userFullNameField
            End Get
            Set
                Me.userFullNameField = value
            End Set
        End Property
        
        Public Property Group_index() As String
            Get
                Return Me.group_indexField
            End Get
            Set
                Me.group_indexField = value
            End Set
        End Property
        
        Public Property GroupUser_Index() As String
            Get
                Return Me.groupUser_IndexField
            End Get
            Set
                Me.groupUser_IndexField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Status_id and Branch_ID are value types, so an unset one still serializes as 0 and
        ''' cannot be told apart from an explicit 0.
        ''' </summary>
        Public Property Status_id() As Integer
            Get
                Return Me.status_idField
            End Get
            Set
                Me.status_idField = value
            End Set
        End Property
        
        Public Property Department_Index() As String
            Get
                Return Me.department_IndexField
            End Get
            Set
                Me.department_IndexField = value
            End Set
        End Property
        
        Public Property Host_Name() As String
            Get
                Return Me.host_NameField
            End Get
            Set
                Me.host_NameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Host_Name and Host_IP are stored exactly as given, and nothing checks that the IP text
        ''' is a valid address.
        ''' </summary>
        Public Property Host_IP() As String
            Get
                Return Me.host_IPField
            End Get
            Set
                Me.host_IPField = value
            End Set
        End Property
    End Class
    
End Namespace

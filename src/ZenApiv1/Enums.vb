' Enumerations exchanged as XML text with a remote photo API. XmlSerializer reads and writes each
' member by its name, within the XML namespace set on each type, so the member names must match
' what the service sends.
Option Strict On
Option Explicit On


Namespace ZenApiv1
    
    ''' <summary>
    ''' The serialized value is the member name, not its number. Renaming a member still compiles,
    ''' but that value no longer reads back from the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
    Public Enum GroupShiftOrder
        
        CreatedAsc
        
        CreatedDesc
        
        ModifiedAsc
        
        ModifiedDesc
        
        TitleAsc
        
        TitleDesc
        
        GroupsTop
        
        GroupsBottom
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
    Public Enum PhotoRotation
        
        ''' <summary>
        ''' Members are numbered from 0 in declaration order, so None is 0 and Rotate270Flip is 7.
        ''' Inserting or reordering members shifts the numbers that binary serialization stores.
        ''' </summary>
        None
        
        Rotate90
        
        Rotate180
        
        Rotate270
        
        Flip
        
        Rotate90Flip
        
        Rotate180Flip
        
        Rotate270Flip
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
    Public Enum PhotoSetType
        
        Gallery
        
        Collection
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
    Public Enum ShiftOrder
        
        CreatedAsc
        
        CreatedDesc
        
        TakenAsc
        
        TakenDesc
        
        TitleAsc
        
        TitleDesc
        
        SizeAsc
        
        SizeDesc
        
        FileNameAsc
        
        FileNameDesc
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
    Public Enum SortOrder
        
        ''' <summary>
        ''' The brackets escape the Visual Basic keyword Date. The member is still serialized under
        ''' the name "Date".
        ''' </summary>
        [Date]
        
        Popularity
        
        Rank
    End Enum
    
End Namespace

' Plain data classes that XmlSerializer maps to and from elements of one XML namespace, so an
' API's request and response bodies can be handled as objects. Each property stores into and
' returns its own private field with no checks, copying or side effects, so the serializer
' attributes alone decide the wire format. Optional value-type members come paired with an
' XxxSpecified flag: the value is written only when the flag is True, and the serializer sets the
' flag when it reads the element. PhotoSet and Group both extend GroupElement, and a Group's
' Elements array holds either kind, told apart by element name.
Namespace ZenApiv1

    ''' <summary>
    ''' Holds the two byte arrays of an authentication challenge as base64 text elements. A Nothing
    ''' array leaves its element out on write, and a missing element leaves the field Nothing on
    ''' read.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.3074"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.zenfolio.com/api"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AuthChallenge

        ''' <summary>
        ''' Kept by reference: the getter returns this same array, so a caller that edits its bytes
        ''' changes the object's state.
        ''' </summary>
        Private passwordSaltField As Byte()
        Private challengeField As Byte()

        ''' <summary>
        ''' The base64Binary data type makes the serializer encode the array as one base64 text
        ''' node, for example three bytes become four characters.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(DataType:="base64Binary")> _
        Public Property PasswordSalt() As Byte()
            Get
                Return Me.passwordSaltField
            End Get
            Set(ByVal value As Byte())
                Me.passwordSaltField = value
            End Set
        End Property

        ''' <summary>
        ''' Same base64 handling as PasswordSalt; nothing here ties the two arrays' lengths together
        ''' or checks that either is non-empty.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(DataType:="base64Binary")> _
        Public Property Challenge() As Byte()
            Get
                Return Me.challengeField
            End Get
            Set(ByVal value As Byte())
                Me.challengeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries access settings as one object: the AccessMask, AccessType, Viewers and IsDerived
    ''' members that AccessDescriptor also exposes, plus Password and without RealmId, so values
    ''' read from a descriptor can be copied across member by member.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.3074"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.zenfolio.com/api"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class AccessUpdater

        ''' <summary>
        ''' AccessMask, AccessType and IsDerived have no Specified partner in this class, so all
        ''' three are written on every serialization, carrying their type's default value when never
        ''' set.
        ''' </summary>
        Private accessMaskField As ApiAccessMask
        ''' <summary>
        ''' Nothing leaves the Password element out of the XML, while an empty string still writes
        ''' an empty Password element, so the two cases stay distinct on the wire.
        ''' </summary>
        Private passwordField As String
        Private accessTypeField As AccessType
        Private viewersField As String()
        Private isDerivedField As Boolean

        Public Property AccessMask() As ApiAccessMask
            Get
                Return Me.accessMaskField
            End Get
            Set(ByVal value As ApiAccessMask)
                Me.accessMaskField = value
            End Set
        End Property

        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set(ByVal value As String)
                Me.passwordField = value
            End Set
        End Property

        ''' <summary>
        ''' Always written, even when never assigned, because no AccessTypeSpecified flag exists to
        ''' suppress it.
        ''' </summary>
        Public Property AccessType() As AccessType
            Get
                Return Me.accessTypeField
            End Get
            Set(ByVal value As AccessType)
                Me.accessTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as a Viewers wrapper element with one Viewer child per entry. IsNullable False
        ''' means a Nothing entry writes no child at all, so a round trip can return a shorter
        ''' array; a Nothing array drops the wrapper, while an empty array writes an empty wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItem("Viewer", IsNullable:=False)> _
        Public Property Viewers() As String()
            Get
                Return Me.viewersField
            End Get
            Set(ByVal value As String())
                Me.viewersField = value
            End Set
        End Property

        ''' <summary>
        ''' Without a Specified flag, an updater that never sets this sends False rather than
        ''' leaving the element out.
        ''' </summary>
        Public Property IsDerived() As Boolean
            Get
                Return Me.isDerivedField
            End Get
            Set(ByVal value As Boolean)
                Me.isDerivedField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries a photo's editable text and tag members. Every member is a reference type, so any
    ''' property left Nothing is absent from the XML, which lets a caller send only the members it
    ''' assigns.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.3074"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.zenfolio.com/api"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class PhotoUpdater

        ''' <summary>
        ''' Title and Caption are strings with no length or content checks; Nothing omits the
        ''' element, an empty string sends an empty one.
        ''' </summary>
        Private titleField As String
        Private captionField As String
        Private keywordsField As String()
        Private categoriesField As Integer()
        Private copyrightField As String
        Private fileNameField As String

        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set(ByVal value As String)
                Me.titleField = value
            End Set
        End Property

        Public Property Caption() As String
            Get
                Return Me.captionField
            End Get
            Set(ByVal value As String)
                Me.captionField = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized as a Keywords wrapper with one Keyword child per string; Nothing entries are
        ''' skipped, the same way Viewers handles them.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItem("Keyword", IsNullable:=False)> _
        Public Property Keywords() As String()
            Get
                Return Me.keywordsField
            End Get
            Set(ByVal value As String())
                Me.keywordsField = value
            End Set
        End Property

        ''' <summary>
        ''' Categories wrapper with one Category child per integer. Integer entries cannot be
        ''' Nothing, so IsNullable False has no effect on this array's items.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItem("Category", IsNullable:=False)> _
        Public Property Categories() As Integer()
            Get
                Return Me.categoriesField
            End Get
            Set(ByVal value As Integer())
                Me.categoriesField = value
            End Set
        End Property

        Public Property Copyright() As String
            Get
                Return Me.copyrightField
            End Get
            Set(ByVal value As String)
                Me.copyrightField = value
            End Set
        End Property

        Public Property FileName() As String
            Get
                Return Me.fileNameField
            End Get
            Set(ByVal value As String)
                Me.fileNameField = value
            End Set
        End Property
    End Class

    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.3074"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.zenfolio.com/api"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class PhotoSetUpdater

        ''' <summary>
        ''' All four fields are reference types, so a fresh instance serializes to an element with
        ''' no children.
        ''' </summary>
        Private titleField As String
        Private captionField As String
        Private keywordsField As String()
        Private categoriesField As Integer()

        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set(ByVal value As String)
                Me.titleField = value
            End Set
        End Property

        Public Property Caption() As String
            Get
                Return Me.captionField
            End Get
            Set(ByVal value As String)
                Me.captionField = value
            End Set
        End Property

        ''' <summary>
        ''' Same Keywords/Keyword wrapper layout as PhotoUpdater.Keywords, so an array taken from
        ''' one can be assigned to the other unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItem("Keyword", IsNullable:=False)> _
        Public Property Keywords() As String()
            Get
                Return Me.keywordsField
            End Get
            Set(ByVal value As String())
                Me.keywordsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItem("Category", IsNullable:=False)> _
        Public Property Categories() As Integer()
            Get
                Return Me.categoriesField
            End Get
            Set(ByVal value As Integer())
                Me.categoriesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Only Title and Caption; both are strings, so each is written only when not Nothing.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.zenfolio.com/api"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.3074")> _
    Public Class GroupUpdater

        Private titleField As String
        Private captionField As String

        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set(ByVal value As String)
                Me.titleField = value
            End Set
        End Property

        Public Property Caption() As String
            Get
                Return Me.captionField
            End Get
            Set(ByVal value As String)
                Me.captionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Pairs a batch of photos with a total count. TotalCount is its own integer and is not derived
    ''' from Photos.Length: Photos can hold 50 entries while TotalCount reads 250, and nothing here
    ''' checks one against the other.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.3074"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.zenfolio.com/api"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class PhotoResult

        Private photosField As Photo()
        Private totalCountField As Integer

        ''' <summary>
        ''' No element name is given, so each item is written as a Photo element named after its
        ''' type; Nothing entries are skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItem(IsNullable:=False)> _
        Public Property Photos() As Photo()
            Get
                Return Me.photosField
            End Get
            Set(ByVal value As Photo())
                Me.photosField = value
            End Set
        End Property

        ''' <summary>
        ''' No Specified flag, so an unset result writes TotalCount 0.
        ''' </summary>
        Public Property TotalCount() As Integer
            Get
                Return Me.totalCountField
            End Get
            Set(ByVal value As Integer)
                Me.totalCountField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Full description of one photo. Its optional numbers, UploadedOn and Rotation pair with
    ''' XxxSpecified flags, while Id and TakenOn have none and are always written, as 0 and
    ''' DateTime.MinValue when never set. Reference-type members are written only when not Nothing.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.3074"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.zenfolio.com/api")> _
    Public Class Photo

        ''' <summary>
        ''' Written on every serialization, including 0 for an object that was never filled in.
        ''' </summary>
        Private idField As Integer
        ''' <summary>
        ''' UInteger maps to an unsigned XML integer, so a width outside 0 to 4,294,967,295 cannot
        ''' be represented; the value is written only while WidthSpecified is True.
        ''' </summary>
        Private widthField As UInteger
        ''' <summary>
        ''' Flag the serializer checks before writing Width and sets to True when it reads a Width
        ''' element. Assigning Width alone leaves it False, so the width is silently dropped from
        ''' the XML until this is also set.
        ''' </summary>
        Private widthFieldSpecified As Boolean
        Private heightField As UInteger
        Private heightFieldSpecified As Boolean
        Private sequenceField As String
        ''' <summary>
        ''' Nested object written as an AccessDescriptor element whose children are that class's
        ''' members; Nothing omits the element entirely.
        ''' </summary>
        Private accessDescriptorField As AccessDescriptor
        Private titleField As String
        Private captionField As String
        Private fileNameField As String
        ''' <summary>
        ''' With UploadedOnSpecified False this date is left out on write; a read without the
        ''' element leaves the date at DateTime.MinValue and the flag False.
        ''' </summary>
        Private uploadedOnField As System.DateTime
        Private uploadedOnFieldSpecified As Boolean
        ''' <summary>
        ''' Unlike UploadedOn this date has no flag, so an unset photo writes DateTime.MinValue as
        ''' its TakenOn element.
        ''' </summary>
        Private takenOnField As System.DateTime
        Private ownerField As String
        ''' <summary>
        ''' A Gallery of 0 is written only when GallerySpecified is True, so after a read
        ''' 0-and-present and absent stay distinguishable through the flag.
        ''' </summary>
        Private galleryField As Integer
        Private galleryFieldSpecified As Boolean
        ''' <summary>
        ''' Views and Size follow the same rule: each integer reaches the XML only while its own
        ''' flag is True.
        ''' </summary>
        Private viewsField As Integer
        Private viewsFieldSpecified As Boolean
        Private sizeField As Integer
        Private sizeFieldSpecified As Boolean
        ''' <summary>
        ''' Written only while RotationSpecified is True; otherwise the element is left out and a
        ''' reader sees the type's default.
        ''' </summary>
        Private rotationField As PhotoRotation
        Private rotationFieldSpecified As Boolean
        ''' <summary>
        ''' Keywords and Categories use the same wrapper layout as the updater classes, so a photo's
        ''' arrays can be assigned straight into a PhotoUpdater, sharing the same array objects.
        ''' </summary>
        Private keywordsField As String()
        Private categoriesField As Integer()
        ''' <summary>
        ''' Long maps to a 64-bit XML integer; like the other flagged members it needs
        ''' PricingKeySpecified True to be written.
        ''' </summary>
        Private pricingKeyField As Long
        Private pricingKeyFieldSpecified As Boolean
        Private mimeTypeField As String
        Private originalUrlField As String
        Private urlCoreField As String
        Private copyrightField As String
        ''' <summary>
        ''' Sent as base64 text like the AuthChallenge arrays, and the getter returns the stored
        ''' array itself rather than a copy.
        ''' </summary>
        Private fileHashField As Byte()

        Public Property Id() As Integer
            Get
                Return Me.idField
            End Get
            Set(ByVal value As Integer)
                Me.idField = value
            End Set
        End Property

        Public Property Width() As UInteger
            Get
                Return Me.widthField
            End Get
            Set(ByVal value As UInteger)
                Me.widthField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML; the serializer finds it only by name, the value
        ''' property's name plus Specified, so renaming either side breaks the pairing without a
        ''' compile error.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property WidthSpecified() As Boolean
            Get
                Return Me.widthFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.widthFieldSpecified = value
            End Set
        End Property

        Public Property Height() As UInteger
            Get
                Return Me.heightField
            End Get
            Set(ByVal value As UInteger)
                Me.heightField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property HeightSpecified() As Boolean
            Get
                Return Me.heightFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.heightFieldSpecified = value
            End Set
        End Property

        Public Property Sequence() As String
            Get
                Return Me.sequenceField
            End Get
            Set(ByVal value As String)
                Me.sequenceField = value
            End Set
        End Property

        ''' <summary>
        ''' Same AccessDescriptor type that GroupElement uses, so access data has one shape for
        ''' photos, sets and groups.
        ''' </summary>
        Public Property AccessDescriptor() As AccessDescriptor
            Get
                Return Me.accessDescriptorField
            End Get
            Set(ByVal value As AccessDescriptor)
                Me.accessDescriptorField = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set(ByVal value As String)
                Me.titleField = value
            End Set
        End Property

        Public Property Caption() As String
            Get
                Return Me.captionField
            End Get
            Set(ByVal value As String)
                Me.captionField = value
            End Set
        End Property

        Public Property FileName() As String
            Get
                Return Me.fileNameField
            End Get
            Set(ByVal value As String)
                Me.fileNameField = value
            End Set
        End Property

        Public Property UploadedOn() As System.DateTime
            Get
                Return Me.uploadedOnField
            End Get
            Set(ByVal value As System.DateTime)
                Me.uploadedOnField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property UploadedOnSpecified() As Boolean
            Get
                Return Me.uploadedOnFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.uploadedOnFieldSpecified = value
            End Set
        End Property

        Public Property TakenOn() As System.DateTime
            Get
                Return Me.takenOnField
            End Get
            Set(ByVal value As System.DateTime)
                Me.takenOnField = value
            End Set
        End Property

        Public Property Owner() As String
            Get
                Return Me.ownerField
            End Get
            Set(ByVal value As String)
                Me.ownerField = value
            End Set
        End Property

        Public Property Gallery() As Integer
            Get
                Return Me.galleryField
            End Get
            Set(ByVal value As Integer)
                Me.galleryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property GallerySpecified() As Boolean
            Get
                Return Me.galleryFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.galleryFieldSpecified = value
            End Set
        End Property

        Public Property Views() As Integer
            Get
                Return Me.viewsField
            End Get
            Set(ByVal value As Integer)
                Me.viewsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property ViewsSpecified() As Boolean
            Get
                Return Me.viewsFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.viewsFieldSpecified = value
            End Set
        End Property

        Public Property Size() As Integer
            Get
                Return Me.sizeField
            End Get
            Set(ByVal value As Integer)
                Me.sizeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property SizeSpecified() As Boolean
            Get
                Return Me.sizeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.sizeFieldSpecified = value
            End Set
        End Property

        Public Property Rotation() As PhotoRotation
            Get
                Return Me.rotationField
            End Get
            Set(ByVal value As PhotoRotation)
                Me.rotationField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property RotationSpecified() As Boolean
            Get
                Return Me.rotationFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.rotationFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItem("Keyword", IsNullable:=False)> _
        Public Property Keywords() As String()
            Get
                Return Me.keywordsField
            End Get
            Set(ByVal value As String())
                Me.keywordsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItem("Category", IsNullable:=False)> _
        Public Property Categories() As Integer()
            Get
                Return Me.categoriesField
            End Get
            Set(ByVal value As Integer())
                Me.categoriesField = value
            End Set
        End Property

        ''' <summary>
        ''' Left out of the XML unless PricingKeySpecified is True, even when a non-zero key has
        ''' been assigned.
        ''' </summary>
        Public Property PricingKey() As Long
            Get
                Return Me.pricingKeyField
            End Get
            Set(ByVal value As Long)
                Me.pricingKeyField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property PricingKeySpecified() As Boolean
            Get
                Return Me.pricingKeyFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.pricingKeyFieldSpecified = value
            End Set
        End Property

        Public Property MimeType() As String
            Get
                Return Me.mimeTypeField
            End Get
            Set(ByVal value As String)
                Me.mimeTypeField = value
            End Set
        End Property

        Public Property OriginalUrl() As String
            Get
                Return Me.originalUrlField
            End Get
            Set(ByVal value As String)
                Me.originalUrlField = value
            End Set
        End Property

        Public Property UrlCore() As String
            Get
                Return Me.urlCoreField
            End Get
            Set(ByVal value As String)
                Me.urlCoreField = value
            End Set
        End Property

        Public Property Copyright() As String
            Get
                Return Me.copyrightField
            End Get
            Set(ByVal value As String)
                Me.copyrightField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(DataType:="base64Binary")> _
        Public Property FileHash() As Byte()
            Get
                Return Me.fileHashField
            End Get
            Set(ByVal value As Byte())
                Me.fileHashField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Access settings attached to a Photo or GroupElement through their AccessDescriptor property;
    ''' it adds RealmId to the members AccessUpdater carries and has no Password.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.3074"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.zenfolio.com/api"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AccessDescriptor

        ''' <summary>
        ''' RealmId, AccessType, IsDerived and AccessMask have no Specified flags, so all four are
        ''' written on every serialization.
        ''' </summary>
        Private realmIdField As Integer
        Private accessTypeField As AccessType
        Private isDerivedField As Boolean
        Private accessMaskField As ApiAccessMask
        Private viewersField As String()

        Public Property RealmId() As Integer
            Get
                Return Me.realmIdField
            End Get
            Set(ByVal value As Integer)
                Me.realmIdField = value
            End Set
        End Property

        Public Property AccessType() As AccessType
            Get
                Return Me.accessTypeField
            End Get
            Set(ByVal value As AccessType)
                Me.accessTypeField = value
            End Set
        End Property

        Public Property IsDerived() As Boolean
            Get
                Return Me.isDerivedField
            End Get
            Set(ByVal value As Boolean)
                Me.isDerivedField = value
            End Set
        End Property

        Public Property AccessMask() As ApiAccessMask
            Get
                Return Me.accessMaskField
            End Get
            Set(ByVal value As ApiAccessMask)
                Me.accessMaskField = value
            End Set
        End Property

        ''' <summary>
        ''' Same Viewers wrapper with Viewer children as AccessUpdater.Viewers, so the array can be
        ''' copied across directly.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItem("Viewer", IsNullable:=False)> _
        Public Property Viewers() As String()
            Get
                Return Me.viewersField
            End Get
            Set(ByVal value As String())
                Me.viewersField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Mirrors PhotoResult for photo sets: an array of items and a separate TotalCount that is not
    ''' computed from the array's length.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.zenfolio.com/api"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.3074")> _
    Public Class PhotoSetResult

        Private photoSetsField As PhotoSet()
        Private totalCountField As Integer

        ''' <summary>
        ''' Items are written as PhotoSet elements by type name, and because PhotoSet derives from
        ''' GroupElement each item also carries the inherited members.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItem(IsNullable:=False)> _
        Public Property PhotoSets() As PhotoSet()
            Get
                Return Me.photoSetsField
            End Get
            Set(ByVal value As PhotoSet())
                Me.photoSetsField = value
            End Set
        End Property

        Public Property TotalCount() As Integer
            Get
                Return Me.totalCountField
            End Get
            Set(ByVal value As Integer)
                Me.totalCountField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Photo set that inherits Id, GroupIndex, Title, AccessDescriptor and Owner from GroupElement
    ''' and adds dates, counters and contents. It can hold full Photo objects in Photos plus a
    ''' separate TitlePhoto, and names its containing groups by integer id in ParentGroups rather
    ''' than by object.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.3074"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.zenfolio.com/api"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class PhotoSet
        Inherits GroupElement

        Private captionField As String
        ''' <summary>
        ''' CreatedOn and ModifiedOn each have a flag, so a set read without dates keeps both flags
        ''' False and both dates at DateTime.MinValue.
        ''' </summary>
        Private createdOnField As System.DateTime
        Private createdOnFieldSpecified As Boolean
        Private modifiedOnField As System.DateTime
        Private modifiedOnFieldSpecified As Boolean
        ''' <summary>
        ''' Its own stored integer, not recomputed from Photos: Photos may be Nothing while
        ''' PhotoCount is non-zero.
        ''' </summary>
        Private photoCountField As Integer
        Private photoCountFieldSpecified As Boolean
        ''' <summary>
        ''' Long rather than Integer, so byte totals above Integer.MaxValue (2,147,483,647) still
        ''' fit.
        ''' </summary>
        Private photoBytesField As Long
        Private photoBytesFieldSpecified As Boolean
        Private viewsField As Integer
        Private viewsFieldSpecified As Boolean
        Private typeField As PhotoSetType
        Private typeFieldSpecified As Boolean
        ''' <summary>
        ''' With the flag False the element is omitted, so the flag, not the value 0, marks whether
        ''' an index was sent.
        ''' </summary>
        Private featuredIndexField As Integer
        Private featuredIndexFieldSpecified As Boolean
        ''' <summary>
        ''' A full nested Photo element, independent of the Photos array; the same photo present in
        ''' both is written twice and read back as two separate objects.
        ''' </summary>
        Private titlePhotoField As Photo
        ''' <summary>
        ''' To send an explicit False, IsRandomTitlePhotoSpecified must be True; with the flag False
        ''' the element is left out and a reader cannot tell False from absent.
        ''' </summary>
        Private isRandomTitlePhotoField As Boolean
        Private isRandomTitlePhotoFieldSpecified As Boolean
        ''' <summary>
        ''' Holds integer ids only, not Group objects, so the upward links add no nesting to the
        ''' XML.
        ''' </summary>
        Private parentGroupsField As Integer()
        Private photosField As Photo()
        Private keywordsField As String()
        Private categoriesField As Integer()
        Private uploadUrlField As String

        Public Property Caption() As String
            Get
                Return Me.captionField
            End Get
            Set(ByVal value As String)
                Me.captionField = value
            End Set
        End Property

        Public Property CreatedOn() As System.DateTime
            Get
                Return Me.createdOnField
            End Get
            Set(ByVal value As System.DateTime)
                Me.createdOnField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CreatedOnSpecified() As Boolean
            Get
                Return Me.createdOnFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.createdOnFieldSpecified = value
            End Set
        End Property

        Public Property ModifiedOn() As System.DateTime
            Get
                Return Me.modifiedOnField
            End Get
            Set(ByVal value As System.DateTime)
                Me.modifiedOnField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property ModifiedOnSpecified() As Boolean
            Get
                Return Me.modifiedOnFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.modifiedOnFieldSpecified = value
            End Set
        End Property

        Public Property PhotoCount() As Integer
            Get
                Return Me.photoCountField
            End Get
            Set(ByVal value As Integer)
                Me.photoCountField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property PhotoCountSpecified() As Boolean
            Get
                Return Me.photoCountFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.photoCountFieldSpecified = value
            End Set
        End Property

        Public Property PhotoBytes() As Long
            Get
                Return Me.photoBytesField
            End Get
            Set(ByVal value As Long)
                Me.photoBytesField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property PhotoBytesSpecified() As Boolean
            Get
                Return Me.photoBytesFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.photoBytesFieldSpecified = value
            End Set
        End Property

        Public Property Views() As Integer
            Get
                Return Me.viewsField
            End Get
            Set(ByVal value As Integer)
                Me.viewsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property ViewsSpecified() As Boolean
            Get
                Return Me.viewsFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.viewsFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Type is bracketed because it is a reserved word in Visual Basic; the serialized element
        ''' is still named Type.
        ''' </summary>
        Public Property [Type]() As PhotoSetType
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As PhotoSetType)
                Me.typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property TypeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.typeFieldSpecified = value
            End Set
        End Property

        Public Property FeaturedIndex() As Integer
            Get
                Return Me.featuredIndexField
            End Get
            Set(ByVal value As Integer)
                Me.featuredIndexField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property FeaturedIndexSpecified() As Boolean
            Get
                Return Me.featuredIndexFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.featuredIndexFieldSpecified = value
            End Set
        End Property

        Public Property TitlePhoto() As Photo
            Get
                Return Me.titlePhotoField
            End Get
            Set(ByVal value As Photo)
                Me.titlePhotoField = value
            End Set
        End Property

        Public Property IsRandomTitlePhoto() As Boolean
            Get
                Return Me.isRandomTitlePhotoField
            End Get
            Set(ByVal value As Boolean)
                Me.isRandomTitlePhotoField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property IsRandomTitlePhotoSpecified() As Boolean
            Get
                Return Me.isRandomTitlePhotoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.isRandomTitlePhotoFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Written as a ParentGroups element with one Id child per integer.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItem("Id", IsNullable:=False)> _
        Public Property ParentGroups() As Integer()
            Get
                Return Me.parentGroupsField
            End Get
            Set(ByVal value As Integer())
                Me.parentGroupsField = value
            End Set
        End Property

        ''' <summary>
        ''' Each item is written as a Photo element named after its type, with every Photo member
        ''' nested inside, so large sets produce large documents.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItem(IsNullable:=False)> _
        Public Property Photos() As Photo()
            Get
                Return Me.photosField
            End Get
            Set(ByVal value As Photo())
                Me.photosField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItem("Keyword", IsNullable:=False)> _
        Public Property Keywords() As String()
            Get
                Return Me.keywordsField
            End Get
            Set(ByVal value As String())
                Me.keywordsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItem("Category", IsNullable:=False)> _
        Public Property Categories() As Integer()
            Get
                Return Me.categoriesField
            End Get
            Set(ByVal value As Integer())
                Me.categoriesField = value
            End Set
        End Property

        ''' <summary>
        ''' Plain string with no checks; omitted when Nothing.
        ''' </summary>
        Public Property UploadUrl() As String
            Get
                Return Me.uploadUrlField
            End Get
            Set(ByVal value As String)
                Me.uploadUrlField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Base of PhotoSet and Group. The two XmlInclude attributes tell XmlSerializer about both
    ''' subclasses, so a member declared as GroupElement can hold either and is written with an
    ''' xsi:type attribute naming the actual class; without them the serializer rejects a subclass
    ''' instance it was not told about.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.3074"), _
     System.Xml.Serialization.XmlInclude(GetType(Group)), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.zenfolio.com/api"), _
     System.Xml.Serialization.XmlInclude(GetType(PhotoSet)), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class GroupElement

        ''' <summary>
        ''' Id has no flag and is always written, so both subclasses always send an Id element.
        ''' </summary>
        Private idField As Integer
        ''' <summary>
        ''' Written only while GroupIndexSpecified is True.
        ''' </summary>
        Private groupIndexField As Integer
        Private groupIndexFieldSpecified As Boolean
        Private titleField As String
        Private accessDescriptorField As AccessDescriptor
        Private ownerField As String

        Public Property Id() As Integer
            Get
                Return Me.idField
            End Get
            Set(ByVal value As Integer)
                Me.idField = value
            End Set
        End Property

        Public Property GroupIndex() As Integer
            Get
                Return Me.groupIndexField
            End Get
            Set(ByVal value As Integer)
                Me.groupIndexField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property GroupIndexSpecified() As Boolean
            Get
                Return Me.groupIndexFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.groupIndexFieldSpecified = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set(ByVal value As String)
                Me.titleField = value
            End Set
        End Property

        ''' <summary>
        ''' Shared by PhotoSet and Group through inheritance, so access settings appear in the same
        ''' place for both.
        ''' </summary>
        Public Property AccessDescriptor() As AccessDescriptor
            Get
                Return Me.accessDescriptorField
            End Get
            Set(ByVal value As AccessDescriptor)
                Me.accessDescriptorField = value
            End Set
        End Property

        Public Property Owner() As String
            Get
                Return Me.ownerField
            End Get
            Set(ByVal value As String)
                Me.ownerField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Group node in a tree: Elements holds child PhotoSet and Group objects, and a child Group can
    ''' hold its own Elements, so the XML nests as deep as the data. Links upward go through
    ''' ParentGroups as ids, not as objects.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.3074"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.zenfolio.com/api"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class Group
        Inherits GroupElement

        Private captionField As String
        Private createdOnField As System.DateTime
        Private createdOnFieldSpecified As Boolean
        Private modifiedOnField As System.DateTime
        Private modifiedOnFieldSpecified As Boolean
        ''' <summary>
        ''' CollectionCount, SubGroupCount, GalleryCount and PhotoCount are stored values, not
        ''' derived from Elements; each is written only while its own flag is True.
        ''' </summary>
        Private collectionCountField As Integer
        Private collectionCountFieldSpecified As Boolean
        Private subGroupCountField As Integer
        Private subGroupCountFieldSpecified As Boolean
        Private galleryCountField As Integer
        Private galleryCountFieldSpecified As Boolean
        Private photoCountField As Integer
        Private photoCountFieldSpecified As Boolean
        Private parentGroupsField As Integer()
        Private elementsField As GroupElement()

        Public Property Caption() As String
            Get
                Return Me.captionField
            End Get
            Set(ByVal value As String)
                Me.captionField = value
            End Set
        End Property

        Public Property CreatedOn() As System.DateTime
            Get
                Return Me.createdOnField
            End Get
            Set(ByVal value As System.DateTime)
                Me.createdOnField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CreatedOnSpecified() As Boolean
            Get
                Return Me.createdOnFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.createdOnFieldSpecified = value
            End Set
        End Property

        Public Property ModifiedOn() As System.DateTime
            Get
                Return Me.modifiedOnField
            End Get
            Set(ByVal value As System.DateTime)
                Me.modifiedOnField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property ModifiedOnSpecified() As Boolean
            Get
                Return Me.modifiedOnFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.modifiedOnFieldSpecified = value
            End Set
        End Property

        Public Property CollectionCount() As Integer
            Get
                Return Me.collectionCountField
            End Get
            Set(ByVal value As Integer)
                Me.collectionCountField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CollectionCountSpecified() As Boolean
            Get
                Return Me.collectionCountFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.collectionCountFieldSpecified = value
            End Set
        End Property

        Public Property SubGroupCount() As Integer
            Get
                Return Me.subGroupCountField
            End Get
            Set(ByVal value As Integer)
                Me.subGroupCountField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property SubGroupCountSpecified() As Boolean
            Get
                Return Me.subGroupCountFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.subGroupCountFieldSpecified = value
            End Set
        End Property

        Public Property GalleryCount() As Integer
            Get
                Return Me.galleryCountField
            End Get
            Set(ByVal value As Integer)
                Me.galleryCountField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property GalleryCountSpecified() As Boolean
            Get
                Return Me.galleryCountFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.galleryCountFieldSpecified = value
            End Set
        End Property

        Public Property PhotoCount() As Integer
            Get
                Return Me.photoCountField
            End Get
            Set(ByVal value As Integer)
                Me.photoCountField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property PhotoCountSpecified() As Boolean
            Get
                Return Me.photoCountFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.photoCountFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Same ParentGroups wrapper with Id children as PhotoSet.ParentGroups.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItem("Id", IsNullable:=False)> _
        Public Property ParentGroups() As Integer()
            Get
                Return Me.parentGroupsField
            End Get
            Set(ByVal value As Integer())
                Me.parentGroupsField = value
            End Set
        End Property

        ''' <summary>
        ''' The two XmlArrayItem attributes map element names to types: a child written as a
        ''' PhotoSet element is read back as PhotoSet and a Group element as Group. Only these two
        ''' types are listed as item types, so no element name is mapped for any other.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItem(GetType(PhotoSet), IsNullable:=False), _
         System.Xml.Serialization.XmlArrayItem(GetType(Group), IsNullable:=False)> _
        Public Property Elements() As GroupElement()
            Get
                Return Me.elementsField
            End Get
            Set(ByVal value As GroupElement())
                Me.elementsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Pairs an integer Code with a DisplayName string; Code is always written, DisplayName only
    ''' when not Nothing.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.zenfolio.com/api"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.3074"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class Category

        Private codeField As Integer
        Private displayNameField As String

        Public Property Code() As Integer
            Get
                Return Me.codeField
            End Get
            Set(ByVal value As Integer)
                Me.codeField = value
            End Set
        End Property

        Public Property DisplayName() As String
            Get
                Return Me.displayNameField
            End Get
            Set(ByVal value As String)
                Me.displayNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Fifteen string members, each optional on the wire: written only when not Nothing, and an
    ''' empty string still produces an empty element.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.zenfolio.com/api"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.3074")> _
    Public Class Address

        Private firstNameField As String
        Private lastNameField As String
        Private companyNameField As String
        Private streetField As String
        ''' <summary>
        ''' Second street line, stored apart from Street with no joining or validation.
        ''' </summary>
        Private street2Field As String
        Private cityField As String
        ''' <summary>
        ''' A String, so leading zeros and letters survive a round trip unchanged.
        ''' </summary>
        Private zipField As String
        Private stateField As String
        Private countryField As String
        ''' <summary>
        ''' Phone, Phone2 and Fax are free-form strings with no format checks.
        ''' </summary>
        Private phoneField As String
        Private phone2Field As String
        Private faxField As String
        Private urlField As String
        Private emailField As String
        Private otherField As String

        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set(ByVal value As String)
                Me.firstNameField = value
            End Set
        End Property

        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set(ByVal value As String)
                Me.lastNameField = value
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set(ByVal value As String)
                Me.companyNameField = value
            End Set
        End Property

        Public Property Street() As String
            Get
                Return Me.streetField
            End Get
            Set(ByVal value As String)
                Me.streetField = value
            End Set
        End Property

        Public Property Street2() As String
            Get
                Return Me.street2Field
            End Get
            Set(ByVal value As String)
                Me.street2Field = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set(ByVal value As String)
                Me.cityField = value
            End Set
        End Property

        Public Property Zip() As String
            Get
                Return Me.zipField
            End Get
            Set(ByVal value As String)
                Me.zipField = value
            End Set
        End Property

        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set(ByVal value As String)
                Me.stateField = value
            End Set
        End Property

        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
            End Set
        End Property

        Public Property Phone() As String
            Get
                Return Me.phoneField
            End Get
            Set(ByVal value As String)
                Me.phoneField = value
            End Set
        End Property

        Public Property Phone2() As String
            Get
                Return Me.phone2Field
            End Get
            Set(ByVal value As String)
                Me.phone2Field = value
            End Set
        End Property

        Public Property Fax() As String
            Get
                Return Me.faxField
            End Get
            Set(ByVal value As String)
                Me.faxField = value
            End Set
        End Property

        Public Property Url() As String
            Get
                Return Me.urlField
            End Get
            Set(ByVal value As String)
                Me.urlField = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set(ByVal value As String)
                Me.emailField = value
            End Set
        End Property

        Public Property Other() As String
            Get
                Return Me.otherField
            End Get
            Set(ByVal value As String)
                Me.otherField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Describes one stored file by Id, pixel size, MIME type, hash and URL core. Unlike Photo,
    ''' Width and Height have no Specified flags, so both are always written, as 0 when unset. Code
    ''' that imports both this namespace and System.IO must qualify the name File to avoid an
    ''' ambiguous reference.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.3074"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.zenfolio.com/api")> _
    Public Class File

        Private idField As Integer
        ''' <summary>
        ''' UInteger like Photo.Width, so it maps to an unsigned XML integer, but it is written on
        ''' every serialization.
        ''' </summary>
        Private widthField As UInteger
        Private heightField As UInteger
        Private sequenceField As String
        Private mimeTypeField As String
        Private fileHashField As Byte()
        Private urlCoreField As String

        Public Property Id() As Integer
            Get
                Return Me.idField
            End Get
            Set(ByVal value As Integer)
                Me.idField = value
            End Set
        End Property

        Public Property Width() As UInteger
            Get
                Return Me.widthField
            End Get
            Set(ByVal value As UInteger)
                Me.widthField = value
            End Set
        End Property

        Public Property Height() As UInteger
            Get
                Return Me.heightField
            End Get
            Set(ByVal value As UInteger)
                Me.heightField = value
            End Set
        End Property

        Public Property Sequence() As String
            Get
                Return Me.sequenceField
            End Get
            Set(ByVal value As String)
                Me.sequenceField = value
            End Set
        End Property

        Public Property MimeType() As String
            Get
                Return Me.mimeTypeField
            End Get
            Set(ByVal value As String)
                Me.mimeTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' Same base64Binary handling as Photo.FileHash; the stored array is returned by reference.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(DataType:="base64Binary")> _
        Public Property FileHash() As Byte()
            Get
                Return Me.fileHashField
            End Get
            Set(ByVal value As Byte())
                Me.fileHashField = value
            End Set
        End Property

        ''' <summary>
        ''' Plain string held as received; nothing here builds a full URL from it.
        ''' </summary>
        Public Property UrlCore() As String
            Get
                Return Me.urlCoreField
            End Get
            Set(ByVal value As String)
                Me.urlCoreField = value
            End Set
        End Property
    End Class

End Namespace

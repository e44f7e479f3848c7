' Defines the XML-serializable User record and the completion types for asynchronous web-service
' calls: one AsyncCompletedEventArgs subclass for each call that returns a value, one handler
' delegate for each call, and two enums carried in messages. Each event-args object is built by
' its caller with a raw results array, which it keeps as given. It exposes element 0 through
' Result, but only after RaiseExceptionIfNecessary confirms the call neither failed nor was
' cancelled. Handlers for calls that return nothing receive plain AsyncCompletedEventArgs, so they
' must inspect Error and Cancelled themselves. In User, each value-typed member is paired with a
' Specified flag that XmlSerializer reads when writing and sets when reading.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ZenApiv1
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
    Partial Public Class User
        
        ''' <summary>
        ''' Backing store for LoginName. Like every String, object and array member here, it has no
        ''' Specified companion, because Nothing already tells XmlSerializer to omit the element.
        ''' </summary>
        Private loginNameField As String
        
        Private displayNameField As String
        
        Private firstNameField As String
        
        Private lastNameField As String
        
        Private primaryEmailField As String
        
        ''' <summary>
        ''' Holds whatever File reference is assigned or deserialized. Assignment copies the
        ''' reference, not the object, so a caller that changes the File afterwards changes what
        ''' this User holds.
        ''' </summary>
        Private bioPhotoField As File
        
        Private bioField As String
        
        ''' <summary>
        ''' Integer defaults to 0, so after deserialization a missing view count and a real count of
        ''' zero look identical here. viewsFieldSpecified is what tells them apart.
        ''' </summary>
        Private viewsField As Integer
        
        ''' <summary>
        ''' False until set. XmlSerializer sets it True when it reads a Views element, and when it
        ''' is False on serialization Views is left out even if viewsField is nonzero.
        ''' </summary>
        Private viewsFieldSpecified As Boolean
        
        Private galleryCountField As Integer
        
        Private galleryCountFieldSpecified As Boolean
        
        Private collectionCountField As Integer
        
        Private collectionCountFieldSpecified As Boolean
        
        Private photoCountField As Integer
        
        Private photoCountFieldSpecified As Boolean
        
        ''' <summary>
        ''' Long holds byte totals past Integer's 2,147,483,647 limit; for example 5,000,000,000
        ''' bytes fits here but would overflow an Integer.
        ''' </summary>
        Private photoBytesField As Long
        
        Private photoBytesFieldSpecified As Boolean
        
        ''' <summary>
        ''' An unread Date stays at Date.MinValue, so check userSinceFieldSpecified before treating
        ''' this as a real value.
        ''' </summary>
        Private userSinceField As Date
        
        Private userSinceFieldSpecified As Boolean
        
        Private lastUpdatedField As Date
        
        Private lastUpdatedFieldSpecified As Boolean
        
        Private publicAddressField As Address
        
        Private personalAddressField As Address
        
        ''' <summary>
        ''' Stays Nothing when no element was present, because there is no initializer. Code that
        ''' loops over RecentPhotoSets must test for Nothing before reading Length.
        ''' </summary>
        Private recentPhotoSetsField() As PhotoSet
        
        Private featuredPhotoSetsField() As PhotoSet
        
        ''' <summary>
        ''' Holds a Group reference exactly as assigned; nothing here builds or checks the group
        ''' tree it may point to.
        ''' </summary>
        Private rootGroupField As Group
        
        Private referralCodeField As String
        
        Private expiresOnField As Date
        
        Private expiresOnFieldSpecified As Boolean
        
        ''' <summary>
        ''' Decimal keeps amounts exact in base ten, so 0.10 added three times is exactly 0.30,
        ''' which Double would not give.
        ''' </summary>
        Private balanceField As Decimal
        
        Private balanceFieldSpecified As Boolean
        
        Private domainNameField As String
        
        ''' <summary>
        ''' Long, like photoBytesField, so quotas above the Integer range are stored without
        ''' overflow.
        ''' </summary>
        Private storageQuotaField As Long
        
        Private storageQuotaFieldSpecified As Boolean
        
        Private photoBytesQuotaField As Long
        
        Private photoBytesQuotaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Every accessor in this class stores and returns its field with no validation or
        ''' conversion. Any value, including Nothing or an empty string, round-trips unchanged.
        ''' </summary>
        Public Property LoginName() As String
            Get
                Return Me.loginNameField
            End Get
            Set
                Me.loginNameField = value
            End Set
        End Property
        
        Public Property DisplayName() As String
            Get
                Return Me.displayNameField
            End Get
            Set
                Me.displayNameField = value
            End Set
        End Property
        
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        Public Property PrimaryEmail() As String
            Get
                Return Me.primaryEmailField
            End Get
            Set
                Me.primaryEmailField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored File reference itself, so callers share the object rather than
        ''' receiving a copy.
        ''' </summary>
        Public Property BioPhoto() As File
            Get
                Return Me.bioPhotoField
            End Get
            Set
                Me.bioPhotoField = value
            End Set
        End Property
        
        Public Property Bio() As String
            Get
                Return Me.bioField
            End Get
            Set
                Me.bioField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning Views alone does not make it serialized. Example: Views = 12 with
        ''' ViewsSpecified still False writes no Views element; ViewsSpecified must also be set
        ''' True.
        ''' </summary>
        Public Property Views() As Integer
            Get
                Return Me.viewsField
            End Get
            Set
                Me.viewsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer finds it by the name
        ''' pattern member plus Specified and uses it only as the presence switch for Views.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ViewsSpecified() As Boolean
            Get
                Return Me.viewsFieldSpecified
            End Get
            Set
                Me.viewsFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same rule as Views: a GalleryCount of 0 is sent only when GalleryCountSpecified is True,
        ''' and a response without the element leaves both at their defaults, 0 and False.
        ''' </summary>
        Public Property GalleryCount() As Integer
            Get
                Return Me.galleryCountField
            End Get
            Set
                Me.galleryCountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Needs setting together with GalleryCount whenever a User is built for sending.
        ''' Forgetting it silently drops the count from the message.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property GalleryCountSpecified() As Boolean
            Get
                Return Me.galleryCountFieldSpecified
            End Get
            Set
                Me.galleryCountFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Default 0 is ambiguous without CollectionCountSpecified, as with the other counts.
        ''' </summary>
        Public Property CollectionCount() As Integer
            Get
                Return Me.collectionCountField
            End Get
            Set
                Me.collectionCountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CollectionCountSpecified() As Boolean
            Get
                Return Me.collectionCountFieldSpecified
            End Get
            Set
                Me.collectionCountFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' After reading a response, PhotoCount = 0 with PhotoCountSpecified False means no count
        ''' was sent, not that there are no photos.
        ''' </summary>
        Public Property PhotoCount() As Integer
            Get
                Return Me.photoCountField
            End Get
            Set
                Me.photoCountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PhotoCountSpecified() As Boolean
            Get
                Return Me.photoCountFieldSpecified
            End Get
            Set
                Me.photoCountFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Meaningful only together with PhotoBytesSpecified. A reader comparing PhotoBytes against
        ''' PhotoBytesQuota should first confirm that both flags are True.
        ''' </summary>
        Public Property PhotoBytes() As Long
            Get
                Return Me.photoBytesField
            End Get
            Set
                Me.photoBytesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PhotoBytesSpecified() As Boolean
            Get
                Return Me.photoBytesFieldSpecified
            End Get
            Set
                Me.photoBytesFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' When UserSinceSpecified is False, this returns Date.MinValue rather than a real date, so
        ''' format or compare it only after checking the flag.
        ''' </summary>
        Public Property UserSince() As Date
            Get
                Return Me.userSinceField
            End Get
            Set
                Me.userSinceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting UserSince without this flag leaves the date out of the serialized XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UserSinceSpecified() As Boolean
            Get
                Return Me.userSinceFieldSpecified
            End Get
            Set
                Me.userSinceFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same presence rule as UserSince: Date.MinValue with LastUpdatedSpecified False means no
        ''' timestamp was received.
        ''' </summary>
        Public Property LastUpdated() As Date
            Get
                Return Me.lastUpdatedField
            End Get
            Set
                Me.lastUpdatedField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LastUpdatedSpecified() As Boolean
            Get
                Return Me.lastUpdatedFieldSpecified
            End Get
            Set
                Me.lastUpdatedFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' PublicAddress and PersonalAddress are separate references. Assigning the same Address
        ''' object to both makes later changes through one visible through the other.
        ''' </summary>
        Public Property PublicAddress() As Address
            Get
                Return Me.publicAddressField
            End Get
            Set
                Me.publicAddressField = value
            End Set
        End Property
        
        Public Property PersonalAddress() As Address
            Get
                Return Me.personalAddressField
            End Get
            Set
                Me.personalAddressField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlArrayItem with IsNullable false writes the array as a wrapper element with one child
        ''' per PhotoSet. Nothing entries produce no child, so a three-entry array whose middle
        ''' entry is Nothing comes back with two entries after a round trip.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property RecentPhotoSets() As PhotoSet()
            Get
                Return Me.recentPhotoSetsField
            End Get
            Set
                Me.recentPhotoSetsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same array rules as RecentPhotoSets: Nothing entries are dropped on serialization, and
        ''' an absent list deserializes as Nothing, not as an empty array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property FeaturedPhotoSets() As PhotoSet()
            Get
                Return Me.featuredPhotoSetsField
            End Get
            Set
                Me.featuredPhotoSetsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored Group reference; the property does not load or fill any group tree.
        ''' </summary>
        Public Property RootGroup() As Group
            Get
                Return Me.rootGroupField
            End Get
            Set
                Me.rootGroupField = value
            End Set
        End Property
        
        Public Property ReferralCode() As String
            Get
                Return Me.referralCodeField
            End Get
            Set
                Me.referralCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date.MinValue with ExpiresOnSpecified False means no expiry was received; do not read it
        ''' as already expired.
        ''' </summary>
        Public Property ExpiresOn() As Date
            Get
                Return Me.expiresOnField
            End Get
            Set
                Me.expiresOnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ExpiresOnSpecified() As Boolean
            Get
                Return Me.expiresOnFieldSpecified
            End Get
            Set
                Me.expiresOnFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Balance of 0 is sent only when BalanceSpecified is True. On read, 0 with the flag
        ''' False means the amount was absent.
        ''' </summary>
        Public Property Balance() As Decimal
            Get
                Return Me.balanceField
            End Get
            Set
                Me.balanceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property BalanceSpecified() As Boolean
            Get
                Return Me.balanceFieldSpecified
            End Get
            Set
                Me.balanceFieldSpecified = value
            End Set
        End Property
        
        Public Property DomainName() As String
            Get
                Return Me.domainNameField
            End Get
            Set
                Me.domainNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A storage quota of 0 with StorageQuotaSpecified False means the quota was not sent, not
        ''' that it is zero.
        ''' </summary>
        Public Property StorageQuota() As Long
            Get
                Return Me.storageQuotaField
            End Get
            Set
                Me.storageQuotaField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StorageQuotaSpecified() As Boolean
            Get
                Return Me.storageQuotaFieldSpecified
            End Get
            Set
                Me.storageQuotaFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Long, so large byte quotas fit. Pair it with PhotoBytesQuotaSpecified exactly as
        ''' PhotoBytes pairs with PhotoBytesSpecified.
        ''' </summary>
        Public Property PhotoBytesQuota() As Long
            Get
                Return Me.photoBytesQuotaField
            End Get
            Set
                Me.photoBytesQuotaField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PhotoBytesQuotaSpecified() As Boolean
            Get
                Return Me.photoBytesQuotaFieldSpecified
            End Get
            Set
                Me.photoBytesQuotaFieldSpecified = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetChallengeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the caller's array by reference; the constructor does not copy it. Only element 0
        ''' is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in the same assembly. The base constructor stores
        ''' exception, cancelled and userState, which appear as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Typed view of results(0). A value of another type there throws InvalidCastException,
        ''' while Nothing passes through as Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As AuthChallenge
            Get
                ' Must run before the index is read. It throws TargetInvocationException wrapping
                ' Error when the call failed, or InvalidOperationException when it was cancelled,
                ' so a failed call never yields a result that looks valid.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AuthChallenge)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AuthenticatePlainCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same single-slot results array as the other event-args classes; element 0 holds the
        ''' call's return value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' CType from Object to String converts at run time instead of only casting, so a boxed
        ''' number such as 42 would come back as "42" rather than throwing.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result on a failed call throws here, so handlers that want to avoid the
                ' exception should test e.Error and e.Cancelled first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AuthenticateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The exception stored here is the one RaiseExceptionIfNecessary later rethrows wrapped in
        ''' TargetInvocationException; the original is available through InnerException.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the String in element 0 after the failure and cancellation check; Nothing there
        ''' is returned as Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LoadPrivateProfileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' userState comes back unchanged as UserState, which lets a handler match this completion
        ''' to the call that started it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the deserialized User. Any member the response omitted is at its default with
        ''' its Specified flag False, so check the flags before trusting counts or dates.
        ''' </summary>
        Public ReadOnly Property Result() As User
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),User)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LoadPublicProfileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same User type as the private-profile result. Which members are filled depends entirely
        ''' on the response XML, so the same Specified checks apply.
        ''' </summary>
        Public ReadOnly Property Result() As User
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),User)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LoadGroupHierarchyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result re-checks for failure on every read, so reading it twice on a failed call throws
        ''' twice; keep the value in a local variable when it is used repeatedly.
        ''' </summary>
        Public ReadOnly Property Result() As Group
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Group)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LoadGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Every handler of the event receives this same args object, so the Group returned here is
        ''' one shared instance across all handlers.
        ''' </summary>
        Public ReadOnly Property Result() As Group
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Group)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LoadPhotoSetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the PhotoSet in element 0; a wrong type there raises InvalidCastException rather
        ''' than returning Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As PhotoSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PhotoSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LoadPhotoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the Photo from element 0 once the call is known to have succeeded.
        ''' </summary>
        Public ReadOnly Property Result() As Photo
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Photo)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class KeyringAddKeyPlainCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Like the other String results, the value goes through runtime conversion, so a
        ''' non-string in element 0 is turned into text when it can be.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetCategoriesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Array result: the cast succeeds only if element 0 is a Category array or Nothing. The
        ''' returned array is the stored one, so changing its elements changes what other handlers
        ''' see.
        ''' </summary>
        Public ReadOnly Property Result() As Category()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Category())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SearchSetByCategoryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the PhotoSetResult in element 0 after the success check.
        ''' </summary>
        Public ReadOnly Property Result() As PhotoSetResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PhotoSetResult)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SearchSetByTextCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same result type as the category search; only the event that carries it differs.
        ''' </summary>
        Public ReadOnly Property Result() As PhotoSetResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PhotoSetResult)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetPopularSetsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the stored PhotoSet array itself; it may be Nothing or empty, so test both
        ''' before indexing.
        ''' </summary>
        Public ReadOnly Property Result() As PhotoSet()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PhotoSet())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetRecentSetsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same shared-array rule as GetPopularSetsCompletedEventArgs: one array instance reaches
        ''' every handler.
        ''' </summary>
        Public ReadOnly Property Result() As PhotoSet()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PhotoSet())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SearchPhotoByCategoryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the PhotoResult in element 0 after the failure and cancellation check.
        ''' </summary>
        Public ReadOnly Property Result() As PhotoResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PhotoResult)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SearchPhotoByTextCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same PhotoResult type as the category photo search.
        ''' </summary>
        Public ReadOnly Property Result() As PhotoResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PhotoResult)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetPopularPhotosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the stored Photo array. Length 0 is a valid empty result, while Nothing means no
        ''' array was supplied in element 0.
        ''' </summary>
        Public ReadOnly Property Result() As Photo()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Photo())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetRecentPhotosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same rules as GetPopularPhotosCompletedEventArgs.Result: the array is shared and may be
        ''' Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As Photo()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Photo())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CreateGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the Group from element 0; a handler that keeps it holds the same instance that
        ''' other handlers see.
        ''' </summary>
        Public ReadOnly Property Result() As Group
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Group)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdateGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the Group in element 0 after RaiseExceptionIfNecessary; no merge with any
        ''' earlier Group object takes place here.
        ''' </summary>
        Public ReadOnly Property Result() As Group
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Group)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CreatePhotoSetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the PhotoSet from element 0 once success is confirmed.
        ''' </summary>
        Public ReadOnly Property Result() As PhotoSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PhotoSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdatePhotoSetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same PhotoSet cast as CreatePhotoSetCompletedEventArgs.Result.
        ''' </summary>
        Public ReadOnly Property Result() As PhotoSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PhotoSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdatePhotoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the Photo held in element 0 after the success check.
        ''' </summary>
        Public ReadOnly Property Result() As Photo
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Photo)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdatePhotoAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' CType from Object to Integer converts at run time: Nothing becomes 0 and a numeric
        ''' string such as "7" becomes 7. A 0 result therefore does not prove a value was present.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdatePhotoSetAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same Integer conversion as the photo access result, so Nothing in element 0 reads as 0.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdateGroupAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same Integer conversion: Nothing yields 0 and a non-numeric value throws
        ''' InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RotatePhotoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the Photo in element 0; as elsewhere, the failure and cancellation check runs
        ''' first.
        ''' </summary>
        Public ReadOnly Property Result() As Photo
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Photo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' XmlSerializer writes an AccessType value as the member's name text, not its number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
    Public Enum AccessType
        
        ''' <summary>
        ''' Brackets let the keyword serve as a member name; the XML text is the bare word Private.
        ''' With no explicit values the members are 0 to 3 in declaration order, so reordering them
        ''' changes the stored integers but not the XML text.
        ''' </summary>
        [Private]
        
        UserList
        
        ''' <summary>
        ''' Value 2 by position.
        ''' </summary>
        Password
        
        ''' <summary>
        ''' Value 3 by position; the brackets are needed for the same keyword reason as Private.
        ''' </summary>
        [Public]
    End Enum
    
    ''' <summary>
    ''' Flags with one distinct bit per member allows values to be combined with Or and tested with
    ''' And. XmlSerializer writes a combination as space-separated names; for example 258 is written
    ''' as "NoCollections HideDateTaken" (2 + 256).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api"),  _
     System.FlagsAttribute()>  _
    Public Enum ApiAccessMask
        
        ''' <summary>
        ''' Bit 0. To test a bit, use (mask And ApiAccessMask.ProtectAll) &lt;&gt; 0 rather than
        ''' equality, since other bits may also be set.
        ''' </summary>
        ProtectAll = 1
        
        NoCollections = 2
        
        ''' <summary>
        ''' None is a bit of its own, value 4, not zero. A mask of 0 matches no member and its
        ''' ToString gives "0", while None Or ProtectAll is 5.
        ''' </summary>
        None = 4
        
        NoPrivateSearch = 8
        
        NoPublicSearch = 16
        
        NoRecentList = 32
        
        ''' <summary>
        ''' Bits 6 to 8 are the three date flags; for example HideDateCreated Or HideDateModified is
        ''' 64 + 128 = 192.
        ''' </summary>
        HideDateCreated = 64
        
        HideDateModified = 128
        
        HideDateTaken = 256
        
        ProtectExif = 512
        
        ''' <summary>
        ''' Bits 10 to 12 are the size flags; all three together are 1024 + 2048 + 4096 = 7168.
        ''' </summary>
        ProtectExtraLarge = 1024
        
        ProtectLarge = 2048
        
        ProtectMedium = 4096
        
        HideMetaData = 8192
        
        ProtectOriginals = 16384
        
        HideUserStats = 32768
        
        ''' <summary>
        ''' The highest bit, 2^16. All seventeen members together sum to 131071, well inside
        ''' Integer's range.
        ''' </summary>
        HideVisits = 65536
    End Enum
    
    ''' <summary>
    ''' Handlers receive the raising object as sender and an args object whose Result rethrows any
    ''' failure. Checking e.Error first avoids that exception.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub AuthenticateCompletedEventHandler(ByVal sender As Object, ByVal e As AuthenticateCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with GetChallengeCompletedEventArgs, whose Result yields an AuthChallenge.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetChallengeCompletedEventHandler(ByVal sender As Object, ByVal e As GetChallengeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub AuthenticatePlainCompletedEventHandler(ByVal sender As Object, ByVal e As AuthenticatePlainCompletedEventArgs)
    
    ''' <summary>
    ''' Matches LoadPrivateProfileCompletedEventArgs, so handlers read a User from e.Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub LoadPrivateProfileCompletedEventHandler(ByVal sender As Object, ByVal e As LoadPrivateProfileCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub LoadPublicProfileCompletedEventHandler(ByVal sender As Object, ByVal e As LoadPublicProfileCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub LoadGroupHierarchyCompletedEventHandler(ByVal sender As Object, ByVal e As LoadGroupHierarchyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub LoadGroupCompletedEventHandler(ByVal sender As Object, ByVal e As LoadGroupCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub LoadPhotoSetCompletedEventHandler(ByVal sender As Object, ByVal e As LoadPhotoSetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub LoadPhotoCompletedEventHandler(ByVal sender As Object, ByVal e As LoadPhotoCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with KeyringAddKeyPlainCompletedEventArgs, whose Result is a String converted at run
    ''' time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub KeyringAddKeyPlainCompletedEventHandler(ByVal sender As Object, ByVal e As KeyringAddKeyPlainCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCategoriesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SearchSetByCategoryCompletedEventHandler(ByVal sender As Object, ByVal e As SearchSetByCategoryCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SearchSetByTextCompletedEventHandler(ByVal sender As Object, ByVal e As SearchSetByTextCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetPopularSetsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPopularSetsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetRecentSetsCompletedEventHandler(ByVal sender As Object, ByVal e As GetRecentSetsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SearchPhotoByCategoryCompletedEventHandler(ByVal sender As Object, ByVal e As SearchPhotoByCategoryCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SearchPhotoByTextCompletedEventHandler(ByVal sender As Object, ByVal e As SearchPhotoByTextCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetPopularPhotosCompletedEventHandler(ByVal sender As Object, ByVal e As GetPopularPhotosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetRecentPhotosCompletedEventHandler(ByVal sender As Object, ByVal e As GetRecentPhotosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CreateGroupCompletedEventHandler(ByVal sender As Object, ByVal e As CreateGroupCompletedEventArgs)
    
    ''' <summary>
    ''' Takes plain AsyncCompletedEventArgs because this call yields no value. There is no Result to
    ''' throw, so success must be judged by e.Error Is Nothing and e.Cancelled being False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub DeleteGroupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub UpdateGroupCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateGroupCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CreatePhotoSetCompletedEventHandler(ByVal sender As Object, ByVal e As CreatePhotoSetCompletedEventArgs)
    
    ''' <summary>
    ''' No result value either, so the handler must read e.Error and e.Cancelled directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub DeletePhotoSetCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub UpdatePhotoSetCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePhotoSetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub DeletePhotoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub UpdatePhotoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePhotoCompletedEventArgs)
    
    ''' <summary>
    ''' Uses plain AsyncCompletedEventArgs; a failure appears only in e.Error, so a handler that
    ''' ignores it will treat a failed call as success.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CollectionAddPhotoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CollectionRemovePhotoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with UpdatePhotoAccessCompletedEventArgs, whose Integer Result reads 0 when element 0
    ''' is Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub UpdatePhotoAccessCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePhotoAccessCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub UpdatePhotoSetAccessCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePhotoSetAccessCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub UpdateGroupAccessCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateGroupAccessCompletedEventArgs)
    
    ''' <summary>
    ''' No result type, so checking e.Error and e.Cancelled is the only completion check available.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub ReorderPhotoSetCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub MovePhotoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with RotatePhotoCompletedEventArgs, whose Result gives back a Photo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub RotatePhotoCompletedEventHandler(ByVal sender As Object, ByVal e As RotatePhotoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SetGroupTitlePhotoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SetPhotoSetTitlePhotoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Uses plain AsyncCompletedEventArgs, since nothing is returned beyond success or failure.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SetPhotoSetFeaturedIndexCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub MovePhotoSetCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub ReorderGroupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub ReplacePhotoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Same plain-args pattern as the other calls that return no value: inspect e.Error and
    ''' e.Cancelled, and use e.UserState to match the originating call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub MoveGroupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
End Namespace

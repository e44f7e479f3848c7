Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ZenApiv1

    ''' <summary>
    ''' Client for the photo service's SOAP operations over HTTP. Each operation has a blocking
    ''' method that returns the result or throws, plus a pair of Async overloads that report through
    ''' a Completed event. XmlInclude registers GroupElement with the XML serializer, so it is
    ''' recognized where a base type is declared. DebuggerStepThrough makes the debugger step over
    ''' these members. DesignerCategory "code" opens the file in the code editor instead of the
    ''' component designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ZfApiSoap", [Namespace]:="http://www.zenfolio.com/api"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(GroupElement))>  _
    Public Class ZfApi
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' One cached completion callback per operation. Each stays Nothing until its Async method
        ''' is first called.
        ''' </summary>
        Private GetChallengeOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Assigned by AuthenticatePlainAsync on its first run and reused after that. It points at
        ''' OnAuthenticatePlainOperationCompleted, which turns the base class's results into the
        ''' AuthenticatePlainCompleted event.
        ''' </summary>
        Private AuthenticatePlainOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Holds the delegate to OnAuthenticateOperationCompleted once AuthenticateAsync has run.
        ''' InvokeAsync receives it as the callback for that operation.
        ''' </summary>
        Private AuthenticateOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for LoadPrivateProfileAsync. LoadPrivateProfile and GetCategories are the
        ''' two operations here that send an empty argument array.
        ''' </summary>
        Private LoadPrivateProfileOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for LoadPublicProfileAsync, leading to
        ''' OnLoadPublicProfileOperationCompleted and then to LoadPublicProfileCompleted.
        ''' </summary>
        Private LoadPublicProfileOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for LoadGroupHierarchyAsync. The completion it carries holds the whole
        ''' group tree in one Results array.
        ''' </summary>
        Private LoadGroupHierarchyOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for LoadGroupAsync, leading to OnLoadGroupOperationCompleted.
        ''' </summary>
        Private LoadGroupOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for LoadPhotoSetAsync, leading to OnLoadPhotoSetOperationCompleted.
        ''' </summary>
        Private LoadPhotoSetOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for LoadPhotoAsync, leading to OnLoadPhotoOperationCompleted.
        ''' </summary>
        Private LoadPhotoOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for KeyringAddKeyPlainAsync. Its completion carries the keyring string
        ''' the service sends back.
        ''' </summary>
        Private KeyringAddKeyPlainOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for GetCategoriesAsync, leading to OnGetCategoriesOperationCompleted.
        ''' </summary>
        Private GetCategoriesOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for SearchSetByCategoryAsync. Its completion carries a PhotoSetResult.
        ''' </summary>
        Private SearchSetByCategoryOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for SearchSetByTextAsync. Its completion carries a PhotoSetResult.
        ''' </summary>
        Private SearchSetByTextOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for GetPopularSetsAsync. Its completion carries a bare PhotoSet array.
        ''' </summary>
        Private GetPopularSetsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for GetRecentSetsAsync. Its completion carries a bare PhotoSet array.
        ''' </summary>
        Private GetRecentSetsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for SearchPhotoByCategoryAsync. Its completion carries a PhotoResult.
        ''' </summary>
        Private SearchPhotoByCategoryOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for SearchPhotoByTextAsync. Its completion carries a PhotoResult.
        ''' </summary>
        Private SearchPhotoByTextOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for GetPopularPhotosAsync. Its completion carries a bare Photo array.
        ''' </summary>
        Private GetPopularPhotosOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for GetRecentPhotosAsync. Its completion carries a bare Photo array.
        ''' </summary>
        Private GetRecentPhotosOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for CreateGroupAsync. Its completion carries the Group read from the
        ''' response.
        ''' </summary>
        Private CreateGroupOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for DeleteGroupAsync. Its handler raises plain AsyncCompletedEventArgs,
        ''' since the operation has no result.
        ''' </summary>
        Private DeleteGroupOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for UpdateGroupAsync, leading to OnUpdateGroupOperationCompleted.
        ''' </summary>
        Private UpdateGroupOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for CreatePhotoSetAsync, leading to OnCreatePhotoSetOperationCompleted.
        ''' </summary>
        Private CreatePhotoSetOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for DeletePhotoSetAsync. Its completion reports only Error, Cancelled and
        ''' UserState.
        ''' </summary>
        Private DeletePhotoSetOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for UpdatePhotoSetAsync, leading to OnUpdatePhotoSetOperationCompleted.
        ''' </summary>
        Private UpdatePhotoSetOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for DeletePhotoAsync. Its completion reports only Error, Cancelled and
        ''' UserState.
        ''' </summary>
        Private DeletePhotoOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for UpdatePhotoAsync, leading to OnUpdatePhotoOperationCompleted.
        ''' </summary>
        Private UpdatePhotoOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for CollectionAddPhotoAsync. Its completion has no result.
        ''' </summary>
        Private CollectionAddPhotoOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for CollectionRemovePhotoAsync. Its completion has no result.
        ''' </summary>
        Private CollectionRemovePhotoOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for UpdatePhotoAccessAsync. Its completion carries the Integer the
        ''' service returns.
        ''' </summary>
        Private UpdatePhotoAccessOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for UpdatePhotoSetAccessAsync. Its completion carries the Integer the
        ''' service returns.
        ''' </summary>
        Private UpdatePhotoSetAccessOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for UpdateGroupAccessAsync. Its completion carries the Integer the
        ''' service returns.
        ''' </summary>
        Private UpdateGroupAccessOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for ReorderPhotoSetAsync. Its completion has no result.
        ''' </summary>
        Private ReorderPhotoSetOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for MovePhotoAsync. Its completion has no result.
        ''' </summary>
        Private MovePhotoOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for RotatePhotoAsync. Its completion carries the rotated Photo.
        ''' </summary>
        Private RotatePhotoOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for SetGroupTitlePhotoAsync. Its completion has no result.
        ''' </summary>
        Private SetGroupTitlePhotoOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for SetPhotoSetTitlePhotoAsync. Its completion has no result.
        ''' </summary>
        Private SetPhotoSetTitlePhotoOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for SetPhotoSetFeaturedIndexAsync. Its completion has no result.
        ''' </summary>
        Private SetPhotoSetFeaturedIndexOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for MovePhotoSetAsync. Its completion has no result.
        ''' </summary>
        Private MovePhotoSetOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for ReorderGroupAsync. Its completion has no result.
        ''' </summary>
        Private ReorderGroupOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for ReplacePhotoAsync. Its completion has no result.
        ''' </summary>
        Private ReplacePhotoOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback cache for MoveGroupAsync. Its completion has no result.
        ''' </summary>
        Private MoveGroupOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once the caller has assigned UseDefaultCredentials, or when construction began with
        ''' a non-local address. While False, credentials turned on for a local address are turned
        ''' off again when Url moves to a non-local address.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Reads the endpoint from application settings. For a local address, the constructor turns
        ''' on default credentials in a way that a later move to a non-local Url can undo.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first and leaves UseDefaultCredentials at False. The
            ' credential logic that follows starts from that state.
            MyBase.New
            ' Assigning through Me.Url rather than MyBase.Url sends the value through the shadowed
            ' setter.
            Me.Url = Global.ExpressSend.My.MySettings.Default.ZenFolioSend_ZenApiv1_ZfApi
            ' The configured address is parsed here. A setting that is not an absolute URI makes
            ' construction throw UriFormatException.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed property, which sets
                ' useDefaultCredentialsSetExplicitly to True. The next line must follow it to
                ' clear the flag again, marking these credentials as the constructor's choice
                ' rather than the caller's.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local address the credentials were not touched. The flag is set so
                ' that later Url assignments leave UseDefaultCredentials as it is.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows rather than Overrides, so this setter runs only through a ZfApi-typed reference.
        ''' Assigning Url through a SoapHttpClientProtocol or WebClientProtocol reference skips the
        ''' credential handling below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads the base value directly. It therefore also reflects assignments made
                ' through a base-class reference, which bypass the setter below.
                Return MyBase.Url
            End Get
            Set
                ' AndAlso stops at the first False, so the new value is parsed only when the old
                ' address was local and the flag is still False. In every other case a malformed
                ' value is stored without a parse. Example: the client is built for localHost on
                ' port 8080, so the credentials are on and the flag is False. Setting Url to a
                ' remote https address makes all three tests pass, and the credentials go off. If
                ' the caller had set UseDefaultCredentials first, the flag would be True and the
                ' credentials would stay on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Nothing here turns the credentials back on if Url later returns to a local
                    ' address. Only the constructor and the UseDefaultCredentials setter set them
                    ' to True.
                    MyBase.UseDefaultCredentials = false
                End If
                ' This assignment must stay after the test above, which needs the old address
                ' still in MyBase.Url. Swapping the two would compare the new address with itself.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Also Shadows. Setting this through a base-class reference changes the credentials but
        ''' not useDefaultCredentialsSetExplicitly, so a later Url change can still turn them off.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Returns the base value, including changes made to the base property without
                ' going through this setter.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written first. The flag update after it is the state the Url
                ' setter reads on its next assignment.
                MyBase.UseDefaultCredentials = value
                ' Any assignment here fixes the choice, even one that repeats the current value,
                ' so the Url setter stops changing it from then on.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Each Completed event is raised only for calls started with the matching Async method;
        ''' the blocking methods never raise them. Handlers run through the SynchronizationContext
        ''' captured when InvokeAsync starts. Calls begun on a Windows Forms UI thread therefore
        ''' complete on that thread.
        ''' </summary>
        Public Event GetChallengeCompleted As GetChallengeCompletedEventHandler

        ''' <summary>
        ''' Raised by OnAuthenticatePlainOperationCompleted. Its args are built from the Results
        ''' array, which holds the returned string in its first slot.
        ''' </summary>
        Public Event AuthenticatePlainCompleted As AuthenticatePlainCompletedEventHandler

        ''' <summary>
        ''' Raised by OnAuthenticateOperationCompleted. Its args carry the Results array, whose
        ''' first slot is the returned string.
        ''' </summary>
        Public Event AuthenticateCompleted As AuthenticateCompletedEventHandler

        ''' <summary>
        ''' Raised by OnLoadPrivateProfileOperationCompleted. The User sits in the first slot of the
        ''' Results array the args receive.
        ''' </summary>
        Public Event LoadPrivateProfileCompleted As LoadPrivateProfileCompletedEventHandler

        ''' <summary>
        ''' Raised by OnLoadPublicProfileOperationCompleted, with the User for the requested login
        ''' name in Results.
        ''' </summary>
        Public Event LoadPublicProfileCompleted As LoadPublicProfileCompletedEventHandler

        ''' <summary>
        ''' Raised by OnLoadGroupHierarchyOperationCompleted. Results holds the root Group, and the
        ''' whole tree hangs from it.
        ''' </summary>
        Public Event LoadGroupHierarchyCompleted As LoadGroupHierarchyCompletedEventHandler

        ''' <summary>
        ''' Raised by OnLoadGroupOperationCompleted, with the loaded Group in Results.
        ''' </summary>
        Public Event LoadGroupCompleted As LoadGroupCompletedEventHandler

        ''' <summary>
        ''' Raised by OnLoadPhotoSetOperationCompleted, with the loaded PhotoSet in Results.
        ''' </summary>
        Public Event LoadPhotoSetCompleted As LoadPhotoSetCompletedEventHandler

        ''' <summary>
        ''' Raised by OnLoadPhotoOperationCompleted, with the loaded Photo in Results.
        ''' </summary>
        Public Event LoadPhotoCompleted As LoadPhotoCompletedEventHandler

        ''' <summary>
        ''' Raised by OnKeyringAddKeyPlainOperationCompleted. The updated keyring string is the
        ''' result, as in the blocking call.
        ''' </summary>
        Public Event KeyringAddKeyPlainCompleted As KeyringAddKeyPlainCompletedEventHandler

        ''' <summary>
        ''' Raised by OnGetCategoriesOperationCompleted, with a Category array in Results.
        ''' </summary>
        Public Event GetCategoriesCompleted As GetCategoriesCompletedEventHandler

        ''' <summary>
        ''' Raised by OnSearchSetByCategoryOperationCompleted, with a PhotoSetResult in Results.
        ''' </summary>
        Public Event SearchSetByCategoryCompleted As SearchSetByCategoryCompletedEventHandler

        ''' <summary>
        ''' Raised by OnSearchSetByTextOperationCompleted, with a PhotoSetResult in Results.
        ''' </summary>
        Public Event SearchSetByTextCompleted As SearchSetByTextCompletedEventHandler

        ''' <summary>
        ''' Raised by OnGetPopularSetsOperationCompleted, with a PhotoSet array in Results.
        ''' </summary>
        Public Event GetPopularSetsCompleted As GetPopularSetsCompletedEventHandler

        ''' <summary>
        ''' Raised by OnGetRecentSetsOperationCompleted, with a PhotoSet array in Results.
        ''' </summary>
        Public Event GetRecentSetsCompleted As GetRecentSetsCompletedEventHandler

        ''' <summary>
        ''' Raised by OnSearchPhotoByCategoryOperationCompleted, with a PhotoResult in Results.
        ''' </summary>
        Public Event SearchPhotoByCategoryCompleted As SearchPhotoByCategoryCompletedEventHandler

        ''' <summary>
        ''' Raised by OnSearchPhotoByTextOperationCompleted, with a PhotoResult in Results.
        ''' </summary>
        Public Event SearchPhotoByTextCompleted As SearchPhotoByTextCompletedEventHandler

        ''' <summary>
        ''' Raised by OnGetPopularPhotosOperationCompleted, with a Photo array in Results.
        ''' </summary>
        Public Event GetPopularPhotosCompleted As GetPopularPhotosCompletedEventHandler

        ''' <summary>
        ''' Raised by OnGetRecentPhotosOperationCompleted, with a Photo array in Results.
        ''' </summary>
        Public Event GetRecentPhotosCompleted As GetRecentPhotosCompletedEventHandler

        ''' <summary>
        ''' Raised by OnCreateGroupOperationCompleted, with the created Group from the response in
        ''' Results.
        ''' </summary>
        Public Event CreateGroupCompleted As CreateGroupCompletedEventHandler

        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. A handler learns about a failed delete only
        ''' from Error.
        ''' </summary>
        Public Event DeleteGroupCompleted As DeleteGroupCompletedEventHandler

        ''' <summary>
        ''' Raised by OnUpdateGroupOperationCompleted, with the updated Group in Results.
        ''' </summary>
        Public Event UpdateGroupCompleted As UpdateGroupCompletedEventHandler

        ''' <summary>
        ''' Raised by OnCreatePhotoSetOperationCompleted, with the new PhotoSet in Results.
        ''' </summary>
        Public Event CreatePhotoSetCompleted As CreatePhotoSetCompletedEventHandler

        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. No result is carried.
        ''' </summary>
        Public Event DeletePhotoSetCompleted As DeletePhotoSetCompletedEventHandler

        ''' <summary>
        ''' Raised by OnUpdatePhotoSetOperationCompleted, with the updated PhotoSet in Results.
        ''' </summary>
        Public Event UpdatePhotoSetCompleted As UpdatePhotoSetCompletedEventHandler

        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. No result is carried.
        ''' </summary>
        Public Event DeletePhotoCompleted As DeletePhotoCompletedEventHandler

        ''' <summary>
        ''' Raised by OnUpdatePhotoOperationCompleted, with the updated Photo in Results.
        ''' </summary>
        Public Event UpdatePhotoCompleted As UpdatePhotoCompletedEventHandler

        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. No result is carried.
        ''' </summary>
        Public Event CollectionAddPhotoCompleted As CollectionAddPhotoCompletedEventHandler

        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. No result is carried.
        ''' </summary>
        Public Event CollectionRemovePhotoCompleted As CollectionRemovePhotoCompletedEventHandler

        ''' <summary>
        ''' Raised by OnUpdatePhotoAccessOperationCompleted, with the boxed Integer result in
        ''' Results.
        ''' </summary>
        Public Event UpdatePhotoAccessCompleted As UpdatePhotoAccessCompletedEventHandler

        ''' <summary>
        ''' Raised by OnUpdatePhotoSetAccessOperationCompleted, with the boxed Integer result in
        ''' Results.
        ''' </summary>
        Public Event UpdatePhotoSetAccessCompleted As UpdatePhotoSetAccessCompletedEventHandler

        ''' <summary>
        ''' Raised by OnUpdateGroupAccessOperationCompleted, with the boxed Integer result in
        ''' Results.
        ''' </summary>
        Public Event UpdateGroupAccessCompleted As UpdateGroupAccessCompletedEventHandler

        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. No result is carried.
        ''' </summary>
        Public Event ReorderPhotoSetCompleted As ReorderPhotoSetCompletedEventHandler

        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. No result is carried.
        ''' </summary>
        Public Event MovePhotoCompleted As MovePhotoCompletedEventHandler

        ''' <summary>
        ''' Raised by OnRotatePhotoOperationCompleted, with the rotated Photo in Results.
        ''' </summary>
        Public Event RotatePhotoCompleted As RotatePhotoCompletedEventHandler

        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. No result is carried.
        ''' </summary>
        Public Event SetGroupTitlePhotoCompleted As SetGroupTitlePhotoCompletedEventHandler

        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. No result is carried.
        ''' </summary>
        Public Event SetPhotoSetTitlePhotoCompleted As SetPhotoSetTitlePhotoCompletedEventHandler

        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. No result is carried.
        ''' </summary>
        Public Event SetPhotoSetFeaturedIndexCompleted As SetPhotoSetFeaturedIndexCompletedEventHandler

        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. No result is carried.
        ''' </summary>
        Public Event MovePhotoSetCompleted As MovePhotoSetCompletedEventHandler

        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. No result is carried.
        ''' </summary>
        Public Event ReorderGroupCompleted As ReorderGroupCompletedEventHandler

        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs. No result is carried.
        ''' </summary>
        Public Event ReplacePhotoCompleted As ReplacePhotoCompletedEventHandler

        ''' <summary>
        ''' Raised with plain AsyncCompletedEventArgs, the last of the result-less completions in
        ''' this class.
        ''' </summary>
        Public Event MoveGroupCompleted As MoveGroupCompletedEventHandler

        ''' <summary>
        ''' Invoke finds the operation by the name string, which must equal the name of a method on
        ''' this class that carries SoapDocumentMethodAttribute. Renaming one without the other
        ''' fails only at run time. The action and namespaces in the attribute must match the
        ''' service description. Wrapped with Literal sends the arguments as child elements of one
        ''' element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/GetChallenge", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetChallenge(ByVal loginName As String) As AuthChallenge
            ' The argument array is matched to the method's parameters by position, so its order
            ' must follow the parameter list. The call blocks the calling thread until the
            ' response arrives, which freezes a Windows Forms UI thread for that time. A SOAP
            ' fault surfaces as SoapException and a transport failure as WebException.
            Dim results() As Object = Me.Invoke("GetChallenge", New Object() {loginName})
            ' results holds the return value first, followed by any out parameters; this operation
            ' has none. CType passes a Nothing result through as Nothing instead of throwing.
            Return CType(results(0),AuthChallenge)
        End Function

        ''' <summary>
        ''' Overload for callers that never cancel. It supplies Nothing as userState and takes the
        ''' same path as the two-argument form.
        ''' </summary>
        Public Overloads Sub GetChallengeAsync(ByVal loginName As String)
            Me.GetChallengeAsync(loginName, Nothing)
        End Sub

        ''' <summary>
        ''' The Async overloads that take no userState pass Nothing. InvokeAsync also looks the
        ''' operation up by name, so it relies on the blocking GetChallenge method staying in this
        ''' class with the same parameters. userState is the key CancelAsync matches on. The base
        ''' class refuses a second call while another with the same non-null userState is still in
        ''' flight.
        ''' </summary>
        Public Overloads Sub GetChallengeAsync(ByVal loginName As String, ByVal userState As Object)
            ' The callback is created on the first Async call and reused afterwards. If two
            ' threads race here, each assigns an equal delegate, so each call still completes
            ' once.
            If (Me.GetChallengeOperationCompleted Is Nothing) Then
                ' AddressOf Me binds the delegate to this client instance, so a second ZfApi
                ' object builds and caches its own.
                Me.GetChallengeOperationCompleted = AddressOf Me.OnGetChallengeOperationCompleted
            End If
            ' The array holds loginName alone, the same shape as in the blocking GetChallenge.
            ' InvokeAsync maps it onto that method's parameters by position.
            Me.InvokeAsync("GetChallenge", New Object() {loginName}, Me.GetChallengeOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The check reads GetChallengeCompletedEvent, the hidden delegate field Visual Basic
        ''' creates for the event. With no handler attached, the completion is dropped together with
        ''' any error. A call started before subscribing therefore reports nothing.
        ''' </summary>
        Private Sub OnGetChallengeOperationCompleted(ByVal arg As Object)
            ' The event field is read when the call finishes, not when it starts. A handler
            ' attached while the request is in flight therefore still receives the result.
            If (Not (Me.GetChallengeCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs built by the base class. Results, Error,
                ' Cancelled and UserState are handed to the typed event args unchanged.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args take the whole Results array, and the AuthChallenge sits in its
                ' first slot, as in the blocking method.
                RaiseEvent GetChallengeCompleted(Me, New GetChallengeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Puts the login name and password into the SOAP body as given. Any protection in transit
        ''' comes from the scheme of Url. The returned string goes only to the caller; this class
        ''' does not attach it to later requests.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/AuthenticatePlain", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AuthenticatePlain(ByVal loginName As String, ByVal password As String) As String
            ' loginName comes before password, as declared. Both are plain strings, so a swapped
            ' pair would put the password in the login element and still be sent.
            Dim results() As Object = Me.Invoke("AuthenticatePlain", New Object() {loginName, password})
            ' CType from Object to String yields Nothing for a missing result rather than
            ' throwing.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Starts the same request with Nothing as the cancellation key.
        ''' </summary>
        Public Overloads Sub AuthenticatePlainAsync(ByVal loginName As String, ByVal password As String)
            Me.AuthenticatePlainAsync(loginName, password, Nothing)
        End Sub

        ''' <summary>
        ''' The argument array is built fresh for every call. A request in flight keeps the strings
        ''' it was started with.
        ''' </summary>
        Public Overloads Sub AuthenticatePlainAsync(ByVal loginName As String, ByVal password As String, ByVal userState As Object)
            If (Me.AuthenticatePlainOperationCompleted Is Nothing) Then
                Me.AuthenticatePlainOperationCompleted = AddressOf Me.OnAuthenticatePlainOperationCompleted
            End If
            ' The InvokeAsync arguments are, in order, the operation name, the argument array, the
            ' cached callback and the cancellation key.
            Me.InvokeAsync("AuthenticatePlain", New Object() {loginName, password}, Me.AuthenticatePlainOperationCompleted, userState)
        End Sub

        Private Sub OnAuthenticatePlainOperationCompleted(ByVal arg As Object)
            If (Not (Me.AuthenticatePlainCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get Results, Error, Cancelled and UserState bundled into
                ' AuthenticatePlainCompletedEventArgs.
                RaiseEvent AuthenticatePlainCompleted(Me, New AuthenticatePlainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Both byte arrays travel as base64Binary text, four characters for every three bytes. A
        ''' 32-byte proof, for example, becomes 44 characters. The returned string goes only to the
        ''' caller, as with AuthenticatePlain.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/Authenticate", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Authenticate(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal challenge() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal proof() As Byte) As String
            ' challenge comes before proof. Both are Byte arrays, so a swapped pair compiles and
            ' is sent. For example, a 16-byte array travels as 24 base64 characters.
            Dim results() As Object = Me.Invoke("Authenticate", New Object() {challenge, proof})
            ' The returned string comes from the first slot of results, and Nothing stays Nothing.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState and defers to the three-argument overload.
        ''' </summary>
        Public Overloads Sub AuthenticateAsync(ByVal challenge() As Byte, ByVal proof() As Byte)
            Me.AuthenticateAsync(challenge, proof, Nothing)
        End Sub

        Public Overloads Sub AuthenticateAsync(ByVal challenge() As Byte, ByVal proof() As Byte, ByVal userState As Object)
            If (Me.AuthenticateOperationCompleted Is Nothing) Then
                Me.AuthenticateOperationCompleted = AddressOf Me.OnAuthenticateOperationCompleted
            End If
            ' challenge and proof keep the same order as in Authenticate, because InvokeAsync maps
            ' the array onto that method by position.
            Me.InvokeAsync("Authenticate", New Object() {challenge, proof}, Me.AuthenticateOperationCompleted, userState)
        End Sub

        Private Sub OnAuthenticateOperationCompleted(ByVal arg As Object)
            If (Not (Me.AuthenticateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' AuthenticateCompletedEventArgs receives Results, whose first element is the
                ' returned string.
                RaiseEvent AuthenticateCompleted(Me, New AuthenticateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends no parameters at all.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/LoadPrivateProfile", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadPrivateProfile() As User
            ' New Object(-1) {} is a zero-length array, since an upper bound of -1 means no
            ' elements. It matches an operation that takes no arguments.
            Dim results() As Object = Me.Invoke("LoadPrivateProfile", New Object(-1) {})
            ' The XML serializer builds the User from the response, and CType only checks that it
            ' is a User.
            Return CType(results(0),User)
        End Function

        ''' <summary>
        ''' No arguments and no key; forwards Nothing to the overload below.
        ''' </summary>
        Public Overloads Sub LoadPrivateProfileAsync()
            Me.LoadPrivateProfileAsync(Nothing)
        End Sub

        Public Overloads Sub LoadPrivateProfileAsync(ByVal userState As Object)
            If (Me.LoadPrivateProfileOperationCompleted Is Nothing) Then
                Me.LoadPrivateProfileOperationCompleted = AddressOf Me.OnLoadPrivateProfileOperationCompleted
            End If
            ' The empty array must stay in step with the blocking LoadPrivateProfile, which also
            ' declares no parameters.
            Me.InvokeAsync("LoadPrivateProfile", New Object(-1) {}, Me.LoadPrivateProfileOperationCompleted, userState)
        End Sub

        Private Sub OnLoadPrivateProfileOperationCompleted(ByVal arg As Object)
            If (Not (Me.LoadPrivateProfileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The User reaches handlers through LoadPrivateProfileCompletedEventArgs by way of
                ' the Results array.
                RaiseEvent LoadPrivateProfileCompleted(Me, New LoadPrivateProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' loginName is forwarded unchanged, with no check for Nothing or empty text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/LoadPublicProfile", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadPublicProfile(ByVal loginName As String) As User
            ' The single loginName slot is filled even when the caller passes Nothing, so the
            ' outcome rests on the service's reply.
            Dim results() As Object = Me.Invoke("LoadPublicProfile", New Object() {loginName})
            ' If the response holds no User, this returns Nothing, so callers test it before
            ' reading members.
            Return CType(results(0),User)
        End Function

        ''' <summary>
        ''' Convenience overload with Nothing as the cancellation key.
        ''' </summary>
        Public Overloads Sub LoadPublicProfileAsync(ByVal loginName As String)
            Me.LoadPublicProfileAsync(loginName, Nothing)
        End Sub

        Public Overloads Sub LoadPublicProfileAsync(ByVal loginName As String, ByVal userState As Object)
            If (Me.LoadPublicProfileOperationCompleted Is Nothing) Then
                Me.LoadPublicProfileOperationCompleted = AddressOf Me.OnLoadPublicProfileOperationCompleted
            End If
            ' The same one-element array as in the blocking LoadPublicProfile.
            Me.InvokeAsync("LoadPublicProfile", New Object() {loginName}, Me.LoadPublicProfileOperationCompleted, userState)
        End Sub

        Private Sub OnLoadPublicProfileOperationCompleted(ByVal arg As Object)
            If (Not (Me.LoadPublicProfileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The User for the requested name arrives in LoadPublicProfileCompletedEventArgs.
                RaiseEvent LoadPublicProfileCompleted(Me, New LoadPublicProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns the root Group for the login name. The whole tree arrives in one response, so
        ''' its size grows with the account's content.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/LoadGroupHierarchy", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadGroupHierarchy(ByVal loginName As String) As Group
            ' One loginName goes out, and the whole hierarchy comes back in one response. The call
            ' blocks until the whole reply has been read and deserialized.
            Dim results() As Object = Me.Invoke("LoadGroupHierarchy", New Object() {loginName})
            ' The result is the root Group. Child groups and sets hang from it as deserialized,
            ' with no further request.
            Return CType(results(0),Group)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub LoadGroupHierarchyAsync(ByVal loginName As String)
            Me.LoadGroupHierarchyAsync(loginName, Nothing)
        End Sub

        Public Overloads Sub LoadGroupHierarchyAsync(ByVal loginName As String, ByVal userState As Object)
            If (Me.LoadGroupHierarchyOperationCompleted Is Nothing) Then
                Me.LoadGroupHierarchyOperationCompleted = AddressOf Me.OnLoadGroupHierarchyOperationCompleted
            End If
            ' The tree is read on a worker and handed to the captured context afterwards, so a
            ' large response does not hold the UI thread while it downloads.
            Me.InvokeAsync("LoadGroupHierarchy", New Object() {loginName}, Me.LoadGroupHierarchyOperationCompleted, userState)
        End Sub

        Private Sub OnLoadGroupHierarchyOperationCompleted(ByVal arg As Object)
            If (Not (Me.LoadGroupHierarchyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The root Group travels in Results to LoadGroupHierarchyCompletedEventArgs.
                RaiseEvent LoadGroupHierarchyCompleted(Me, New LoadGroupHierarchyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' groupId goes to the service as given. Zero or negative ids are not rejected here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/LoadGroup", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadGroup(ByVal groupId As Integer) As Group
            ' groupId is boxed into the Object array before serialization; its value is written as
            ' an XML integer.
            Dim results() As Object = Me.Invoke("LoadGroup", New Object() {groupId})
            ' CType checks that the deserialized object is a Group; a missing one gives Nothing.
            Return CType(results(0),Group)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub LoadGroupAsync(ByVal groupId As Integer)
            Me.LoadGroupAsync(groupId, Nothing)
        End Sub

        Public Overloads Sub LoadGroupAsync(ByVal groupId As Integer, ByVal userState As Object)
            If (Me.LoadGroupOperationCompleted Is Nothing) Then
                Me.LoadGroupOperationCompleted = AddressOf Me.OnLoadGroupOperationCompleted
            End If
            ' Same single-element array as the blocking LoadGroup, in the same position.
            Me.InvokeAsync("LoadGroup", New Object() {groupId}, Me.LoadGroupOperationCompleted, userState)
        End Sub

        Private Sub OnLoadGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.LoadGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The loaded Group reaches handlers through LoadGroupCompletedEventArgs.
                RaiseEvent LoadGroupCompleted(Me, New LoadGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' photosetId goes to the service as given. A Nothing response comes back as Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/LoadPhotoSet", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadPhotoSet(ByVal photosetId As Integer) As PhotoSet
            ' photosetId is the only element, boxed as an Integer.
            Dim results() As Object = Me.Invoke("LoadPhotoSet", New Object() {photosetId})
            ' CType checks that the object read is a PhotoSet before returning it.
            Return CType(results(0),PhotoSet)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub LoadPhotoSetAsync(ByVal photosetId As Integer)
            Me.LoadPhotoSetAsync(photosetId, Nothing)
        End Sub

        Public Overloads Sub LoadPhotoSetAsync(ByVal photosetId As Integer, ByVal userState As Object)
            If (Me.LoadPhotoSetOperationCompleted Is Nothing) Then
                Me.LoadPhotoSetOperationCompleted = AddressOf Me.OnLoadPhotoSetOperationCompleted
            End If
            ' Mirrors the blocking LoadPhotoSet argument for argument.
            Me.InvokeAsync("LoadPhotoSet", New Object() {photosetId}, Me.LoadPhotoSetOperationCompleted, userState)
        End Sub

        Private Sub OnLoadPhotoSetOperationCompleted(ByVal arg As Object)
            If (Not (Me.LoadPhotoSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The PhotoSet reaches handlers through LoadPhotoSetCompletedEventArgs.
                RaiseEvent LoadPhotoSetCompleted(Me, New LoadPhotoSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' photoId goes to the service as given. A Nothing response comes back as Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/LoadPhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadPhoto(ByVal photoId As Integer) As Photo
            ' photoId is the only element, boxed as an Integer.
            Dim results() As Object = Me.Invoke("LoadPhoto", New Object() {photoId})
            ' CType checks that the object read is a Photo; an absent result gives Nothing.
            Return CType(results(0),Photo)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub LoadPhotoAsync(ByVal photoId As Integer)
            Me.LoadPhotoAsync(photoId, Nothing)
        End Sub

        Public Overloads Sub LoadPhotoAsync(ByVal photoId As Integer, ByVal userState As Object)
            If (Me.LoadPhotoOperationCompleted Is Nothing) Then
                Me.LoadPhotoOperationCompleted = AddressOf Me.OnLoadPhotoOperationCompleted
            End If
            ' Mirrors the blocking LoadPhoto argument for argument.
            Me.InvokeAsync("LoadPhoto", New Object() {photoId}, Me.LoadPhotoOperationCompleted, userState)
        End Sub

        Private Sub OnLoadPhotoOperationCompleted(ByVal arg As Object)
            If (Not (Me.LoadPhotoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Photo reaches handlers through LoadPhotoCompletedEventArgs.
                RaiseEvent LoadPhotoCompleted(Me, New LoadPhotoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' keyring is passed ByVal and strings do not change in place. Any updated keyring reaches
        ''' the caller only through the return value. The password is sent in the body as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/KeyringAddKeyPlain", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function KeyringAddKeyPlain(ByVal keyring As String, ByVal realmId As Integer, ByVal password As String) As String
            ' The order is keyring, realmId, password. keyring and password are both strings, so
            ' exchanging them compiles and is sent as given.
            Dim results() As Object = Me.Invoke("KeyringAddKeyPlain", New Object() {keyring, realmId, password})
            ' The caller keeps this returned keyring for later calls. Nothing in this class stores
            ' it.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Forwards all three values plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub KeyringAddKeyPlainAsync(ByVal keyring As String, ByVal realmId As Integer, ByVal password As String)
            Me.KeyringAddKeyPlainAsync(keyring, realmId, password, Nothing)
        End Sub

        Public Overloads Sub KeyringAddKeyPlainAsync(ByVal keyring As String, ByVal realmId As Integer, ByVal password As String, ByVal userState As Object)
            If (Me.KeyringAddKeyPlainOperationCompleted Is Nothing) Then
                Me.KeyringAddKeyPlainOperationCompleted = AddressOf Me.OnKeyringAddKeyPlainOperationCompleted
            End If
            ' Same three-element order as the blocking KeyringAddKeyPlain.
            Me.InvokeAsync("KeyringAddKeyPlain", New Object() {keyring, realmId, password}, Me.KeyringAddKeyPlainOperationCompleted, userState)
        End Sub

        Private Sub OnKeyringAddKeyPlainOperationCompleted(ByVal arg As Object)
            If (Not (Me.KeyringAddKeyPlainCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the new keyring from KeyringAddKeyPlainCompletedEventArgs.
                RaiseEvent KeyringAddKeyPlainCompleted(Me, New KeyringAddKeyPlainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The whole Category() array is cast in one step. Callers must test for Nothing before
        ''' indexing into it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/GetCategories", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCategories() As Category()
            ' Sends no arguments; the category list depends only on the service.
            Dim results() As Object = Me.Invoke("GetCategories", New Object(-1) {})
            ' The CType to Category() succeeds only if the deserialized object is a Category
            ' array; Nothing passes through.
            Return CType(results(0),Category())
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetCategoriesAsync()
            Me.GetCategoriesAsync(Nothing)
        End Sub

        Public Overloads Sub GetCategoriesAsync(ByVal userState As Object)
            If (Me.GetCategoriesOperationCompleted Is Nothing) Then
                Me.GetCategoriesOperationCompleted = AddressOf Me.OnGetCategoriesOperationCompleted
            End If
            ' The empty array matches the blocking GetCategories.
            Me.InvokeAsync("GetCategories", New Object(-1) {}, Me.GetCategoriesOperationCompleted, userState)
        End Sub

        Private Sub OnGetCategoriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Category array reaches handlers inside GetCategoriesCompletedEventArgs.
                RaiseEvent GetCategoriesCompleted(Me, New GetCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The enum arguments are written by the XML serializer as member names. A value that is
        ''' not a declared member of PhotoSetType or SortOrder makes serialization throw
        ''' InvalidOperationException before anything is sent. offset and limit are forwarded
        ''' unchecked. The set searches take type before sortOrder.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/SearchSetByCategory", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchSetByCategory(ByVal searchId As String, ByVal type As PhotoSetType, ByVal sortOrder As SortOrder, ByVal categoryCode As Integer, ByVal offset As Integer, ByVal limit As Integer) As PhotoSetResult
            ' Six slots in the order searchId, type, sortOrder, categoryCode, offset, limit. The
            ' enums are boxed along with the Integers, and the serializer writes their names.
            Dim results() As Object = Me.Invoke("SearchSetByCategory", New Object() {searchId, type, sortOrder, categoryCode, offset, limit})
            ' The PhotoSetResult is taken from the first slot of results.
            Return CType(results(0),PhotoSetResult)
        End Function

        ''' <summary>
        ''' Forwards all six search values plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub SearchSetByCategoryAsync(ByVal searchId As String, ByVal type As PhotoSetType, ByVal sortOrder As SortOrder, ByVal categoryCode As Integer, ByVal offset As Integer, ByVal limit As Integer)
            Me.SearchSetByCategoryAsync(searchId, type, sortOrder, categoryCode, offset, limit, Nothing)
        End Sub

        Public Overloads Sub SearchSetByCategoryAsync(ByVal searchId As String, ByVal type As PhotoSetType, ByVal sortOrder As SortOrder, ByVal categoryCode As Integer, ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
            If (Me.SearchSetByCategoryOperationCompleted Is Nothing) Then
                Me.SearchSetByCategoryOperationCompleted = AddressOf Me.OnSearchSetByCategoryOperationCompleted
            End If
            ' The six-element order must stay identical to the blocking SearchSetByCategory.
            Me.InvokeAsync("SearchSetByCategory", New Object() {searchId, type, sortOrder, categoryCode, offset, limit}, Me.SearchSetByCategoryOperationCompleted, userState)
        End Sub

        Private Sub OnSearchSetByCategoryOperationCompleted(ByVal arg As Object)
            If (Not (Me.SearchSetByCategoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The PhotoSetResult reaches handlers through
                ' SearchSetByCategoryCompletedEventArgs.
                RaiseEvent SearchSetByCategoryCompleted(Me, New SearchSetByCategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same argument order as SearchSetByCategory, except that query takes the place of
        ''' categoryCode. query is sent as given, including empty text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/SearchSetByText", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchSetByText(ByVal searchId As String, ByVal type As PhotoSetType, ByVal sortOrder As SortOrder, ByVal query As String, ByVal offset As Integer, ByVal limit As Integer) As PhotoSetResult
            ' query occupies the fourth slot, where the category search puts categoryCode. The
            ' remaining five values keep the same positions.
            Dim results() As Object = Me.Invoke("SearchSetByText", New Object() {searchId, type, sortOrder, query, offset, limit})
            ' Returns the PhotoSetResult from the first slot of results.
            Return CType(results(0),PhotoSetResult)
        End Function

        ''' <summary>
        ''' Forwards all six values plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub SearchSetByTextAsync(ByVal searchId As String, ByVal type As PhotoSetType, ByVal sortOrder As SortOrder, ByVal query As String, ByVal offset As Integer, ByVal limit As Integer)
            Me.SearchSetByTextAsync(searchId, type, sortOrder, query, offset, limit, Nothing)
        End Sub

        Public Overloads Sub SearchSetByTextAsync(ByVal searchId As String, ByVal type As PhotoSetType, ByVal sortOrder As SortOrder, ByVal query As String, ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
            If (Me.SearchSetByTextOperationCompleted Is Nothing) Then
                Me.SearchSetByTextOperationCompleted = AddressOf Me.OnSearchSetByTextOperationCompleted
            End If
            ' Same order as the blocking SearchSetByText, with query fourth.
            Me.InvokeAsync("SearchSetByText", New Object() {searchId, type, sortOrder, query, offset, limit}, Me.SearchSetByTextOperationCompleted, userState)
        End Sub

        Private Sub OnSearchSetByTextOperationCompleted(ByVal arg As Object)
            If (Not (Me.SearchSetByTextCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The PhotoSetResult reaches handlers through SearchSetByTextCompletedEventArgs.
                RaiseEvent SearchSetByTextCompleted(Me, New SearchSetByTextCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns a bare PhotoSet() array rather than the PhotoSetResult the searches return.
        ''' offset and limit are forwarded unchecked.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/GetPopularSets", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPopularSets(ByVal type As PhotoSetType, ByVal offset As Integer, ByVal limit As Integer) As PhotoSet()
            ' Three slots: type, offset, limit. No search key or sort order is sent.
            Dim results() As Object = Me.Invoke("GetPopularSets", New Object() {type, offset, limit})
            ' The cast to PhotoSet() expects an array, not the wrapper type used by the searches.
            Return CType(results(0),PhotoSet())
        End Function

        ''' <summary>
        ''' Forwards the three values plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetPopularSetsAsync(ByVal type As PhotoSetType, ByVal offset As Integer, ByVal limit As Integer)
            Me.GetPopularSetsAsync(type, offset, limit, Nothing)
        End Sub

        Public Overloads Sub GetPopularSetsAsync(ByVal type As PhotoSetType, ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
            If (Me.GetPopularSetsOperationCompleted Is Nothing) Then
                Me.GetPopularSetsOperationCompleted = AddressOf Me.OnGetPopularSetsOperationCompleted
            End If
            ' Same three-element array as the blocking GetPopularSets.
            Me.InvokeAsync("GetPopularSets", New Object() {type, offset, limit}, Me.GetPopularSetsOperationCompleted, userState)
        End Sub

        Private Sub OnGetPopularSetsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPopularSetsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The PhotoSet array reaches handlers through GetPopularSetsCompletedEventArgs.
                RaiseEvent GetPopularSetsCompleted(Me, New GetPopularSetsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same shape and argument order as GetPopularSets.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/GetRecentSets", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRecentSets(ByVal type As PhotoSetType, ByVal offset As Integer, ByVal limit As Integer) As PhotoSet()
            ' type, offset, limit, in the same slots as GetPopularSets.
            Dim results() As Object = Me.Invoke("GetRecentSets", New Object() {type, offset, limit})
            ' Returns the PhotoSet array read from the response.
            Return CType(results(0),PhotoSet())
        End Function

        ''' <summary>
        ''' Forwards the three values plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetRecentSetsAsync(ByVal type As PhotoSetType, ByVal offset As Integer, ByVal limit As Integer)
            Me.GetRecentSetsAsync(type, offset, limit, Nothing)
        End Sub

        Public Overloads Sub GetRecentSetsAsync(ByVal type As PhotoSetType, ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
            If (Me.GetRecentSetsOperationCompleted Is Nothing) Then
                Me.GetRecentSetsOperationCompleted = AddressOf Me.OnGetRecentSetsOperationCompleted
            End If
            ' Same three-element array as the blocking GetRecentSets.
            Me.InvokeAsync("GetRecentSets", New Object() {type, offset, limit}, Me.GetRecentSetsOperationCompleted, userState)
        End Sub

        Private Sub OnGetRecentSetsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRecentSetsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The PhotoSet array reaches handlers through GetRecentSetsCompletedEventArgs.
                RaiseEvent GetRecentSetsCompleted(Me, New GetRecentSetsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Photo searches take no PhotoSetType, so sortOrder comes directly after searchId. Keep
        ''' this order distinct from the set searches.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/SearchPhotoByCategory", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchPhotoByCategory(ByVal searchId As String, ByVal sortOrder As SortOrder, ByVal categoryCode As Integer, ByVal offset As Integer, ByVal limit As Integer) As PhotoResult
            ' Five slots: searchId, sortOrder, categoryCode, offset, limit. Passing a PhotoSetType
            ' here does not compile, since the method declares none.
            Dim results() As Object = Me.Invoke("SearchPhotoByCategory", New Object() {searchId, sortOrder, categoryCode, offset, limit})
            ' The cast expects a PhotoResult, the photo counterpart of PhotoSetResult.
            Return CType(results(0),PhotoResult)
        End Function

        ''' <summary>
        ''' Forwards the five values plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub SearchPhotoByCategoryAsync(ByVal searchId As String, ByVal sortOrder As SortOrder, ByVal categoryCode As Integer, ByVal offset As Integer, ByVal limit As Integer)
            Me.SearchPhotoByCategoryAsync(searchId, sortOrder, categoryCode, offset, limit, Nothing)
        End Sub

        Public Overloads Sub SearchPhotoByCategoryAsync(ByVal searchId As String, ByVal sortOrder As SortOrder, ByVal categoryCode As Integer, ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
            If (Me.SearchPhotoByCategoryOperationCompleted Is Nothing) Then
                Me.SearchPhotoByCategoryOperationCompleted = AddressOf Me.OnSearchPhotoByCategoryOperationCompleted
            End If
            ' Same five-element order as the blocking SearchPhotoByCategory.
            Me.InvokeAsync("SearchPhotoByCategory", New Object() {searchId, sortOrder, categoryCode, offset, limit}, Me.SearchPhotoByCategoryOperationCompleted, userState)
        End Sub

        Private Sub OnSearchPhotoByCategoryOperationCompleted(ByVal arg As Object)
            If (Not (Me.SearchPhotoByCategoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The PhotoResult reaches handlers through
                ' SearchPhotoByCategoryCompletedEventArgs.
                RaiseEvent SearchPhotoByCategoryCompleted(Me, New SearchPhotoByCategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same argument order as SearchPhotoByCategory, except that query takes the place of
        ''' categoryCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/SearchPhotoByText", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchPhotoByText(ByVal searchId As String, ByVal sortOrder As SortOrder, ByVal query As String, ByVal offset As Integer, ByVal limit As Integer) As PhotoResult
            ' query sits in the third slot, after sortOrder and before offset.
            Dim results() As Object = Me.Invoke("SearchPhotoByText", New Object() {searchId, sortOrder, query, offset, limit})
            ' Returns the PhotoResult from the first slot of results.
            Return CType(results(0),PhotoResult)
        End Function

        ''' <summary>
        ''' Forwards the five values plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub SearchPhotoByTextAsync(ByVal searchId As String, ByVal sortOrder As SortOrder, ByVal query As String, ByVal offset As Integer, ByVal limit As Integer)
            Me.SearchPhotoByTextAsync(searchId, sortOrder, query, offset, limit, Nothing)
        End Sub

        Public Overloads Sub SearchPhotoByTextAsync(ByVal searchId As String, ByVal sortOrder As SortOrder, ByVal query As String, ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
            If (Me.SearchPhotoByTextOperationCompleted Is Nothing) Then
                Me.SearchPhotoByTextOperationCompleted = AddressOf Me.OnSearchPhotoByTextOperationCompleted
            End If
            ' Same five-element order as the blocking SearchPhotoByText.
            Me.InvokeAsync("SearchPhotoByText", New Object() {searchId, sortOrder, query, offset, limit}, Me.SearchPhotoByTextOperationCompleted, userState)
        End Sub

        Private Sub OnSearchPhotoByTextOperationCompleted(ByVal arg As Object)
            If (Not (Me.SearchPhotoByTextCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The PhotoResult reaches handlers through SearchPhotoByTextCompletedEventArgs.
                RaiseEvent SearchPhotoByTextCompleted(Me, New SearchPhotoByTextCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Only offset and limit are sent. The result is a bare Photo() array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/GetPopularPhotos", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPopularPhotos(ByVal offset As Integer, ByVal limit As Integer) As Photo()
            ' offset first, limit second. Both are Integers, so a swapped pair is not caught by
            ' the compiler.
            Dim results() As Object = Me.Invoke("GetPopularPhotos", New Object() {offset, limit})
            ' The cast expects a Photo array; Nothing passes through.
            Return CType(results(0),Photo())
        End Function

        ''' <summary>
        ''' Forwards both values plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetPopularPhotosAsync(ByVal offset As Integer, ByVal limit As Integer)
            Me.GetPopularPhotosAsync(offset, limit, Nothing)
        End Sub

        Public Overloads Sub GetPopularPhotosAsync(ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
            If (Me.GetPopularPhotosOperationCompleted Is Nothing) Then
                Me.GetPopularPhotosOperationCompleted = AddressOf Me.OnGetPopularPhotosOperationCompleted
            End If
            ' Same two-element array as the blocking GetPopularPhotos.
            Me.InvokeAsync("GetPopularPhotos", New Object() {offset, limit}, Me.GetPopularPhotosOperationCompleted, userState)
        End Sub

        Private Sub OnGetPopularPhotosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPopularPhotosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Photo array reaches handlers through GetPopularPhotosCompletedEventArgs.
                RaiseEvent GetPopularPhotosCompleted(Me, New GetPopularPhotosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same shape as GetPopularPhotos.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/GetRecentPhotos", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRecentPhotos(ByVal offset As Integer, ByVal limit As Integer) As Photo()
            ' offset and limit, in the same order as GetPopularPhotos.
            Dim results() As Object = Me.Invoke("GetRecentPhotos", New Object() {offset, limit})
            ' Returns the Photo array read from the response.
            Return CType(results(0),Photo())
        End Function

        ''' <summary>
        ''' Forwards both values plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetRecentPhotosAsync(ByVal offset As Integer, ByVal limit As Integer)
            Me.GetRecentPhotosAsync(offset, limit, Nothing)
        End Sub

        Public Overloads Sub GetRecentPhotosAsync(ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
            If (Me.GetRecentPhotosOperationCompleted Is Nothing) Then
                Me.GetRecentPhotosOperationCompleted = AddressOf Me.OnGetRecentPhotosOperationCompleted
            End If
            ' Same two-element array as the blocking GetRecentPhotos.
            Me.InvokeAsync("GetRecentPhotos", New Object() {offset, limit}, Me.GetRecentPhotosOperationCompleted, userState)
        End Sub

        Private Sub OnGetRecentPhotosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRecentPhotosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Photo array reaches handlers through GetRecentPhotosCompletedEventArgs.
                RaiseEvent GetRecentPhotosCompleted(Me, New GetRecentPhotosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' parentId comes first and updater second. The Group returned is the one read from the
        ''' response, not the updater passed in.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/CreateGroup", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateGroup(ByVal parentId As Integer, ByVal updater As GroupUpdater) As Group
            ' The updater object is serialized into the request together with parentId. Changes
            ' made to it after this line do not affect the call.
            Dim results() As Object = Me.Invoke("CreateGroup", New Object() {parentId, updater})
            ' The caller receives a new Group deserialized from the reply, distinct from the
            ' updater object.
            Return CType(results(0),Group)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub CreateGroupAsync(ByVal parentId As Integer, ByVal updater As GroupUpdater)
            Me.CreateGroupAsync(parentId, updater, Nothing)
        End Sub

        Public Overloads Sub CreateGroupAsync(ByVal parentId As Integer, ByVal updater As GroupUpdater, ByVal userState As Object)
            If (Me.CreateGroupOperationCompleted Is Nothing) Then
                Me.CreateGroupOperationCompleted = AddressOf Me.OnCreateGroupOperationCompleted
            End If
            ' Same parentId and updater order as the blocking CreateGroup.
            Me.InvokeAsync("CreateGroup", New Object() {parentId, updater}, Me.CreateGroupOperationCompleted, userState)
        End Sub

        Private Sub OnCreateGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The created Group reaches handlers through CreateGroupCompletedEventArgs.
                RaiseEvent CreateGroupCompleted(Me, New CreateGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Has no result. Success means Invoke returned without throwing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/DeleteGroup", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub DeleteGroup(ByVal groupId As Integer)
            ' The array returned by Invoke is ignored, since the operation returns nothing. A SOAP
            ' fault still throws here.
            Me.Invoke("DeleteGroup", New Object() {groupId})
        End Sub

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub DeleteGroupAsync(ByVal groupId As Integer)
            Me.DeleteGroupAsync(groupId, Nothing)
        End Sub

        Public Overloads Sub DeleteGroupAsync(ByVal groupId As Integer, ByVal userState As Object)
            If (Me.DeleteGroupOperationCompleted Is Nothing) Then
                Me.DeleteGroupOperationCompleted = AddressOf Me.OnDeleteGroupOperationCompleted
            End If
            ' Same single-element array as the blocking DeleteGroup.
            Me.InvokeAsync("DeleteGroup", New Object() {groupId}, Me.DeleteGroupOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Operations without a result raise their event with plain AsyncCompletedEventArgs.
        ''' Handlers can read only Error, Cancelled and UserState.
        ''' </summary>
        Private Sub OnDeleteGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is not passed on, because there is no return value to carry.
                RaiseEvent DeleteGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' groupId identifies the target and updater carries the changes. The returned Group comes
        ''' from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/UpdateGroup", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateGroup(ByVal groupId As Integer, ByVal updater As GroupUpdater) As Group
            ' groupId first, updater second, the same shape as CreateGroup's parentId and updater.
            Dim results() As Object = Me.Invoke("UpdateGroup", New Object() {groupId, updater})
            ' Returns the Group from the reply, cast from the first slot.
            Return CType(results(0),Group)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateGroupAsync(ByVal groupId As Integer, ByVal updater As GroupUpdater)
            Me.UpdateGroupAsync(groupId, updater, Nothing)
        End Sub

        Public Overloads Sub UpdateGroupAsync(ByVal groupId As Integer, ByVal updater As GroupUpdater, ByVal userState As Object)
            If (Me.UpdateGroupOperationCompleted Is Nothing) Then
                Me.UpdateGroupOperationCompleted = AddressOf Me.OnUpdateGroupOperationCompleted
            End If
            ' Same two-element order as the blocking UpdateGroup.
            Me.InvokeAsync("UpdateGroup", New Object() {groupId, updater}, Me.UpdateGroupOperationCompleted, userState)
        End Sub

        Private Sub OnUpdateGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The updated Group reaches handlers through UpdateGroupCompletedEventArgs.
                RaiseEvent UpdateGroupCompleted(Me, New UpdateGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The type of the new set is a separate argument, not part of the updater. The order is
        ''' groupId, type, updater.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/CreatePhotoSet", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreatePhotoSet(ByVal groupId As Integer, ByVal type As PhotoSetType, ByVal updater As PhotoSetUpdater) As PhotoSet
            ' Three slots: groupId, type, updater. type must be a declared PhotoSetType member for
            ' serialization to succeed.
            Dim results() As Object = Me.Invoke("CreatePhotoSet", New Object() {groupId, type, updater})
            ' The PhotoSet returned is read from the reply, cast from the first slot.
            Return CType(results(0),PhotoSet)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub CreatePhotoSetAsync(ByVal groupId As Integer, ByVal type As PhotoSetType, ByVal updater As PhotoSetUpdater)
            Me.CreatePhotoSetAsync(groupId, type, updater, Nothing)
        End Sub

        Public Overloads Sub CreatePhotoSetAsync(ByVal groupId As Integer, ByVal type As PhotoSetType, ByVal updater As PhotoSetUpdater, ByVal userState As Object)
            If (Me.CreatePhotoSetOperationCompleted Is Nothing) Then
                Me.CreatePhotoSetOperationCompleted = AddressOf Me.OnCreatePhotoSetOperationCompleted
            End If
            ' Same three-element order as the blocking CreatePhotoSet.
            Me.InvokeAsync("CreatePhotoSet", New Object() {groupId, type, updater}, Me.CreatePhotoSetOperationCompleted, userState)
        End Sub

        Private Sub OnCreatePhotoSetOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreatePhotoSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The new PhotoSet reaches handlers through CreatePhotoSetCompletedEventArgs.
                RaiseEvent CreatePhotoSetCompleted(Me, New CreatePhotoSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Has no result. Failure arrives only as an exception, or as Error in the async event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/DeletePhotoSet", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub DeletePhotoSet(ByVal photoSetId As Integer)
            ' Invoke's result array is discarded; only an exception signals failure.
            Me.Invoke("DeletePhotoSet", New Object() {photoSetId})
        End Sub

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub DeletePhotoSetAsync(ByVal photoSetId As Integer)
            Me.DeletePhotoSetAsync(photoSetId, Nothing)
        End Sub

        Public Overloads Sub DeletePhotoSetAsync(ByVal photoSetId As Integer, ByVal userState As Object)
            If (Me.DeletePhotoSetOperationCompleted Is Nothing) Then
                Me.DeletePhotoSetOperationCompleted = AddressOf Me.OnDeletePhotoSetOperationCompleted
            End If
            ' Same single-element array as the blocking DeletePhotoSet.
            Me.InvokeAsync("DeletePhotoSet", New Object() {photoSetId}, Me.DeletePhotoSetOperationCompleted, userState)
        End Sub

        Private Sub OnDeletePhotoSetOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeletePhotoSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with AsyncCompletedEventArgs, because there is no result to carry.
                RaiseEvent DeletePhotoSetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' photoSetId identifies the target. The PhotoSet returned comes from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/UpdatePhotoSet", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePhotoSet(ByVal photoSetId As Integer, ByVal updater As PhotoSetUpdater) As PhotoSet
            ' photoSetId first, updater second.
            Dim results() As Object = Me.Invoke("UpdatePhotoSet", New Object() {photoSetId, updater})
            ' Returns the PhotoSet from the reply, cast from the first slot.
            Return CType(results(0),PhotoSet)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdatePhotoSetAsync(ByVal photoSetId As Integer, ByVal updater As PhotoSetUpdater)
            Me.UpdatePhotoSetAsync(photoSetId, updater, Nothing)
        End Sub

        Public Overloads Sub UpdatePhotoSetAsync(ByVal photoSetId As Integer, ByVal updater As PhotoSetUpdater, ByVal userState As Object)
            If (Me.UpdatePhotoSetOperationCompleted Is Nothing) Then
                Me.UpdatePhotoSetOperationCompleted = AddressOf Me.OnUpdatePhotoSetOperationCompleted
            End If
            ' Same two-element order as the blocking UpdatePhotoSet.
            Me.InvokeAsync("UpdatePhotoSet", New Object() {photoSetId, updater}, Me.UpdatePhotoSetOperationCompleted, userState)
        End Sub

        Private Sub OnUpdatePhotoSetOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePhotoSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The updated PhotoSet reaches handlers through UpdatePhotoSetCompletedEventArgs.
                RaiseEvent UpdatePhotoSetCompleted(Me, New UpdatePhotoSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Has no result. Failure arrives only as an exception, or as Error in the async event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/DeletePhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub DeletePhoto(ByVal photoId As Integer)
            ' Invoke's result array is discarded; only an exception signals failure.
            Me.Invoke("DeletePhoto", New Object() {photoId})
        End Sub

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub DeletePhotoAsync(ByVal photoId As Integer)
            Me.DeletePhotoAsync(photoId, Nothing)
        End Sub

        Public Overloads Sub DeletePhotoAsync(ByVal photoId As Integer, ByVal userState As Object)
            If (Me.DeletePhotoOperationCompleted Is Nothing) Then
                Me.DeletePhotoOperationCompleted = AddressOf Me.OnDeletePhotoOperationCompleted
            End If
            ' Same single-element array as the blocking DeletePhoto.
            Me.InvokeAsync("DeletePhoto", New Object() {photoId}, Me.DeletePhotoOperationCompleted, userState)
        End Sub

        Private Sub OnDeletePhotoOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeletePhotoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with AsyncCompletedEventArgs, because there is no result to carry.
                RaiseEvent DeletePhotoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' photoId identifies the target. The Photo returned comes from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/UpdatePhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePhoto(ByVal photoId As Integer, ByVal updater As PhotoUpdater) As Photo
            ' photoId first, PhotoUpdater second.
            Dim results() As Object = Me.Invoke("UpdatePhoto", New Object() {photoId, updater})
            ' Returns the Photo from the reply, cast from the first slot.
            Return CType(results(0),Photo)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdatePhotoAsync(ByVal photoId As Integer, ByVal updater As PhotoUpdater)
            Me.UpdatePhotoAsync(photoId, updater, Nothing)
        End Sub

        Public Overloads Sub UpdatePhotoAsync(ByVal photoId As Integer, ByVal updater As PhotoUpdater, ByVal userState As Object)
            If (Me.UpdatePhotoOperationCompleted Is Nothing) Then
                Me.UpdatePhotoOperationCompleted = AddressOf Me.OnUpdatePhotoOperationCompleted
            End If
            ' Same two-element order as the blocking UpdatePhoto.
            Me.InvokeAsync("UpdatePhoto", New Object() {photoId, updater}, Me.UpdatePhotoOperationCompleted, userState)
        End Sub

        Private Sub OnUpdatePhotoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePhotoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The updated Photo reaches handlers through UpdatePhotoCompletedEventArgs.
                RaiseEvent UpdatePhotoCompleted(Me, New UpdatePhotoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' collectionId comes first and photoId second. Both are Integer, so a swapped pair still
        ''' compiles and is sent as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/CollectionAddPhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CollectionAddPhoto(ByVal collectionId As Integer, ByVal photoId As Integer)
            ' collectionId is boxed into the first slot and photoId into the second.
            Me.Invoke("CollectionAddPhoto", New Object() {collectionId, photoId})
        End Sub

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub CollectionAddPhotoAsync(ByVal collectionId As Integer, ByVal photoId As Integer)
            Me.CollectionAddPhotoAsync(collectionId, photoId, Nothing)
        End Sub

        Public Overloads Sub CollectionAddPhotoAsync(ByVal collectionId As Integer, ByVal photoId As Integer, ByVal userState As Object)
            If (Me.CollectionAddPhotoOperationCompleted Is Nothing) Then
                Me.CollectionAddPhotoOperationCompleted = AddressOf Me.OnCollectionAddPhotoOperationCompleted
            End If
            ' Same order as the blocking CollectionAddPhoto; swapping the two here would go
            ' unnoticed too.
            Me.InvokeAsync("CollectionAddPhoto", New Object() {collectionId, photoId}, Me.CollectionAddPhotoOperationCompleted, userState)
        End Sub

        Private Sub OnCollectionAddPhotoOperationCompleted(ByVal arg As Object)
            If (Not (Me.CollectionAddPhotoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with AsyncCompletedEventArgs, because there is no result to carry.
                RaiseEvent CollectionAddPhotoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same argument order as CollectionAddPhoto, with the same risk of swapping two Integers
        ''' unnoticed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/CollectionRemovePhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CollectionRemovePhoto(ByVal collectionId As Integer, ByVal photoId As Integer)
            ' Same two slots as CollectionAddPhoto, with the result array discarded.
            Me.Invoke("CollectionRemovePhoto", New Object() {collectionId, photoId})
        End Sub

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub CollectionRemovePhotoAsync(ByVal collectionId As Integer, ByVal photoId As Integer)
            Me.CollectionRemovePhotoAsync(collectionId, photoId, Nothing)
        End Sub

        Public Overloads Sub CollectionRemovePhotoAsync(ByVal collectionId As Integer, ByVal photoId As Integer, ByVal userState As Object)
            If (Me.CollectionRemovePhotoOperationCompleted Is Nothing) Then
                Me.CollectionRemovePhotoOperationCompleted = AddressOf Me.OnCollectionRemovePhotoOperationCompleted
            End If
            ' Same two-element order as the blocking CollectionRemovePhoto.
            Me.InvokeAsync("CollectionRemovePhoto", New Object() {collectionId, photoId}, Me.CollectionRemovePhotoOperationCompleted, userState)
        End Sub

        Private Sub OnCollectionRemovePhotoOperationCompleted(ByVal arg As Object)
            If (Not (Me.CollectionRemovePhotoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with AsyncCompletedEventArgs, because there is no result to carry.
                RaiseEvent CollectionRemovePhotoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns an Integer read from the response and unboxed by CType.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/UpdatePhotoAccess", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePhotoAccess(ByVal photoId As Integer, ByVal updater As AccessUpdater) As Integer
            ' photoId first, AccessUpdater second.
            Dim results() As Object = Me.Invoke("UpdatePhotoAccess", New Object() {photoId, updater})
            ' With Option Strict Off, this CType goes through the runtime conversion, which turns
            ' Nothing into 0. A missing result and a real 0 therefore look the same to the caller.
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdatePhotoAccessAsync(ByVal photoId As Integer, ByVal updater As AccessUpdater)
            Me.UpdatePhotoAccessAsync(photoId, updater, Nothing)
        End Sub

        Public Overloads Sub UpdatePhotoAccessAsync(ByVal photoId As Integer, ByVal updater As AccessUpdater, ByVal userState As Object)
            If (Me.UpdatePhotoAccessOperationCompleted Is Nothing) Then
                Me.UpdatePhotoAccessOperationCompleted = AddressOf Me.OnUpdatePhotoAccessOperationCompleted
            End If
            ' Same two-element order as the blocking UpdatePhotoAccess.
            Me.InvokeAsync("UpdatePhotoAccess", New Object() {photoId, updater}, Me.UpdatePhotoAccessOperationCompleted, userState)
        End Sub

        Private Sub OnUpdatePhotoAccessOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePhotoAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The boxed Integer reaches handlers through UpdatePhotoAccessCompletedEventArgs.
                RaiseEvent UpdatePhotoAccessCompleted(Me, New UpdatePhotoAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same shape as UpdatePhotoAccess, keyed by photoSetId.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/UpdatePhotoSetAccess", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePhotoSetAccess(ByVal photoSetId As Integer, ByVal updater As AccessUpdater) As Integer
            ' photoSetId first, AccessUpdater second.
            Dim results() As Object = Me.Invoke("UpdatePhotoSetAccess", New Object() {photoSetId, updater})
            ' The same Object-to-Integer conversion as in UpdatePhotoAccess, so Nothing also
            ' becomes 0 here.
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdatePhotoSetAccessAsync(ByVal photoSetId As Integer, ByVal updater As AccessUpdater)
            Me.UpdatePhotoSetAccessAsync(photoSetId, updater, Nothing)
        End Sub

        Public Overloads Sub UpdatePhotoSetAccessAsync(ByVal photoSetId As Integer, ByVal updater As AccessUpdater, ByVal userState As Object)
            If (Me.UpdatePhotoSetAccessOperationCompleted Is Nothing) Then
                Me.UpdatePhotoSetAccessOperationCompleted = AddressOf Me.OnUpdatePhotoSetAccessOperationCompleted
            End If
            ' Same two-element order as the blocking UpdatePhotoSetAccess.
            Me.InvokeAsync("UpdatePhotoSetAccess", New Object() {photoSetId, updater}, Me.UpdatePhotoSetAccessOperationCompleted, userState)
        End Sub

        Private Sub OnUpdatePhotoSetAccessOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePhotoSetAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The boxed Integer reaches handlers through
                ' UpdatePhotoSetAccessCompletedEventArgs.
                RaiseEvent UpdatePhotoSetAccessCompleted(Me, New UpdatePhotoSetAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same shape as UpdatePhotoAccess, keyed by groupId.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/UpdateGroupAccess", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateGroupAccess(ByVal groupId As Integer, ByVal updater As AccessUpdater) As Integer
            ' groupId first, AccessUpdater second.
            Dim results() As Object = Me.Invoke("UpdateGroupAccess", New Object() {groupId, updater})
            ' The same Object-to-Integer conversion, with Nothing becoming 0.
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateGroupAccessAsync(ByVal groupId As Integer, ByVal updater As AccessUpdater)
            Me.UpdateGroupAccessAsync(groupId, updater, Nothing)
        End Sub

        Public Overloads Sub UpdateGroupAccessAsync(ByVal groupId As Integer, ByVal updater As AccessUpdater, ByVal userState As Object)
            If (Me.UpdateGroupAccessOperationCompleted Is Nothing) Then
                Me.UpdateGroupAccessOperationCompleted = AddressOf Me.OnUpdateGroupAccessOperationCompleted
            End If
            ' Same two-element order as the blocking UpdateGroupAccess.
            Me.InvokeAsync("UpdateGroupAccess", New Object() {groupId, updater}, Me.UpdateGroupAccessOperationCompleted, userState)
        End Sub

        Private Sub OnUpdateGroupAccessOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateGroupAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The boxed Integer reaches handlers through UpdateGroupAccessCompletedEventArgs.
                RaiseEvent UpdateGroupAccessCompleted(Me, New UpdateGroupAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes a ShiftOrder. ReorderGroup takes the separate GroupShiftOrder type, and the two
        ''' are not interchangeable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/ReorderPhotoSet", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ReorderPhotoSet(ByVal photoSetId As Integer, ByVal shiftOrder As ShiftOrder)
            ' photoSetId and the ShiftOrder value are sent; the result array is discarded.
            Me.Invoke("ReorderPhotoSet", New Object() {photoSetId, shiftOrder})
        End Sub

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub ReorderPhotoSetAsync(ByVal photoSetId As Integer, ByVal shiftOrder As ShiftOrder)
            Me.ReorderPhotoSetAsync(photoSetId, shiftOrder, Nothing)
        End Sub

        Public Overloads Sub ReorderPhotoSetAsync(ByVal photoSetId As Integer, ByVal shiftOrder As ShiftOrder, ByVal userState As Object)
            If (Me.ReorderPhotoSetOperationCompleted Is Nothing) Then
                Me.ReorderPhotoSetOperationCompleted = AddressOf Me.OnReorderPhotoSetOperationCompleted
            End If
            ' Same two-element order as the blocking ReorderPhotoSet.
            Me.InvokeAsync("ReorderPhotoSet", New Object() {photoSetId, shiftOrder}, Me.ReorderPhotoSetOperationCompleted, userState)
        End Sub

        Private Sub OnReorderPhotoSetOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReorderPhotoSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with AsyncCompletedEventArgs, because there is no result to carry.
                RaiseEvent ReorderPhotoSetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Four Integers in the order srcSetId, photoId, destSetId, index. The compiler cannot
        ''' catch a reordering, and index goes out unchecked.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/MovePhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub MovePhoto(ByVal srcSetId As Integer, ByVal photoId As Integer, ByVal destSetId As Integer, ByVal index As Integer)
            ' Four boxed Integers. A transposed photoId and destSetId would still be sent.
            Me.Invoke("MovePhoto", New Object() {srcSetId, photoId, destSetId, index})
        End Sub

        ''' <summary>
        ''' Forwards all four values plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub MovePhotoAsync(ByVal srcSetId As Integer, ByVal photoId As Integer, ByVal destSetId As Integer, ByVal index As Integer)
            Me.MovePhotoAsync(srcSetId, photoId, destSetId, index, Nothing)
        End Sub

        Public Overloads Sub MovePhotoAsync(ByVal srcSetId As Integer, ByVal photoId As Integer, ByVal destSetId As Integer, ByVal index As Integer, ByVal userState As Object)
            If (Me.MovePhotoOperationCompleted Is Nothing) Then
                Me.MovePhotoOperationCompleted = AddressOf Me.OnMovePhotoOperationCompleted
            End If
            ' Same four-element order as the blocking MovePhoto.
            Me.InvokeAsync("MovePhoto", New Object() {srcSetId, photoId, destSetId, index}, Me.MovePhotoOperationCompleted, userState)
        End Sub

        Private Sub OnMovePhotoOperationCompleted(ByVal arg As Object)
            If (Not (Me.MovePhotoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with AsyncCompletedEventArgs, because there is no result to carry.
                RaiseEvent MovePhotoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The rotation value must be a declared PhotoRotation member, or serialization fails
        ''' before sending. The Photo returned comes from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/RotatePhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RotatePhoto(ByVal photoId As Integer, ByVal rotation As PhotoRotation) As Photo
            ' photoId and the rotation enum; the serializer writes the enum by member name.
            Dim results() As Object = Me.Invoke("RotatePhoto", New Object() {photoId, rotation})
            ' Returns the Photo from the reply, cast from the first slot.
            Return CType(results(0),Photo)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub RotatePhotoAsync(ByVal photoId As Integer, ByVal rotation As PhotoRotation)
            Me.RotatePhotoAsync(photoId, rotation, Nothing)
        End Sub

        Public Overloads Sub RotatePhotoAsync(ByVal photoId As Integer, ByVal rotation As PhotoRotation, ByVal userState As Object)
            If (Me.RotatePhotoOperationCompleted Is Nothing) Then
                Me.RotatePhotoOperationCompleted = AddressOf Me.OnRotatePhotoOperationCompleted
            End If
            ' Same two-element order as the blocking RotatePhoto.
            Me.InvokeAsync("RotatePhoto", New Object() {photoId, rotation}, Me.RotatePhotoOperationCompleted, userState)
        End Sub

        Private Sub OnRotatePhotoOperationCompleted(ByVal arg As Object)
            If (Not (Me.RotatePhotoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The rotated Photo reaches handlers through RotatePhotoCompletedEventArgs.
                RaiseEvent RotatePhotoCompleted(Me, New RotatePhotoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' groupId comes first and photoId second, both Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/SetGroupTitlePhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetGroupTitlePhoto(ByVal groupId As Integer, ByVal photoId As Integer)
            ' Two boxed Integers; the result array is discarded.
            Me.Invoke("SetGroupTitlePhoto", New Object() {groupId, photoId})
        End Sub

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub SetGroupTitlePhotoAsync(ByVal groupId As Integer, ByVal photoId As Integer)
            Me.SetGroupTitlePhotoAsync(groupId, photoId, Nothing)
        End Sub

        Public Overloads Sub SetGroupTitlePhotoAsync(ByVal groupId As Integer, ByVal photoId As Integer, ByVal userState As Object)
            If (Me.SetGroupTitlePhotoOperationCompleted Is Nothing) Then
                Me.SetGroupTitlePhotoOperationCompleted = AddressOf Me.OnSetGroupTitlePhotoOperationCompleted
            End If
            ' Same two-element order as the blocking SetGroupTitlePhoto.
            Me.InvokeAsync("SetGroupTitlePhoto", New Object() {groupId, photoId}, Me.SetGroupTitlePhotoOperationCompleted, userState)
        End Sub

        Private Sub OnSetGroupTitlePhotoOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetGroupTitlePhotoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with AsyncCompletedEventArgs, because there is no result to carry.
                RaiseEvent SetGroupTitlePhotoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' photoSetId comes first and photoId second, both Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/SetPhotoSetTitlePhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetPhotoSetTitlePhoto(ByVal photoSetId As Integer, ByVal photoId As Integer)
            ' Two boxed Integers; the result array is discarded.
            Me.Invoke("SetPhotoSetTitlePhoto", New Object() {photoSetId, photoId})
        End Sub

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub SetPhotoSetTitlePhotoAsync(ByVal photoSetId As Integer, ByVal photoId As Integer)
            Me.SetPhotoSetTitlePhotoAsync(photoSetId, photoId, Nothing)
        End Sub

        Public Overloads Sub SetPhotoSetTitlePhotoAsync(ByVal photoSetId As Integer, ByVal photoId As Integer, ByVal userState As Object)
            If (Me.SetPhotoSetTitlePhotoOperationCompleted Is Nothing) Then
                Me.SetPhotoSetTitlePhotoOperationCompleted = AddressOf Me.OnSetPhotoSetTitlePhotoOperationCompleted
            End If
            ' Same two-element order as the blocking SetPhotoSetTitlePhoto.
            Me.InvokeAsync("SetPhotoSetTitlePhoto", New Object() {photoSetId, photoId}, Me.SetPhotoSetTitlePhotoOperationCompleted, userState)
        End Sub

        Private Sub OnSetPhotoSetTitlePhotoOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetPhotoSetTitlePhotoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with AsyncCompletedEventArgs, because there is no result to carry.
                RaiseEvent SetPhotoSetTitlePhotoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' index is forwarded unchecked. Negative or out-of-range values reach the service as
        ''' given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/SetPhotoSetFeaturedIndex", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetPhotoSetFeaturedIndex(ByVal photoSetId As Integer, ByVal index As Integer)
            ' photoSetId first, index second, both boxed Integers.
            Me.Invoke("SetPhotoSetFeaturedIndex", New Object() {photoSetId, index})
        End Sub

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub SetPhotoSetFeaturedIndexAsync(ByVal photoSetId As Integer, ByVal index As Integer)
            Me.SetPhotoSetFeaturedIndexAsync(photoSetId, index, Nothing)
        End Sub

        Public Overloads Sub SetPhotoSetFeaturedIndexAsync(ByVal photoSetId As Integer, ByVal index As Integer, ByVal userState As Object)
            If (Me.SetPhotoSetFeaturedIndexOperationCompleted Is Nothing) Then
                Me.SetPhotoSetFeaturedIndexOperationCompleted = AddressOf Me.OnSetPhotoSetFeaturedIndexOperationCompleted
            End If
            ' Same two-element order as the blocking SetPhotoSetFeaturedIndex.
            Me.InvokeAsync("SetPhotoSetFeaturedIndex", New Object() {photoSetId, index}, Me.SetPhotoSetFeaturedIndexOperationCompleted, userState)
        End Sub

        Private Sub OnSetPhotoSetFeaturedIndexOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetPhotoSetFeaturedIndexCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with AsyncCompletedEventArgs, because there is no result to carry.
                RaiseEvent SetPhotoSetFeaturedIndexCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The order is photoSetId, destGroupId, index, all Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/MovePhotoSet", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub MovePhotoSet(ByVal photoSetId As Integer, ByVal destGroupId As Integer, ByVal index As Integer)
            ' Three boxed Integers; a value in the wrong slot compiles and is sent.
            Me.Invoke("MovePhotoSet", New Object() {photoSetId, destGroupId, index})
        End Sub

        ''' <summary>
        ''' Forwards all three values plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub MovePhotoSetAsync(ByVal photoSetId As Integer, ByVal destGroupId As Integer, ByVal index As Integer)
            Me.MovePhotoSetAsync(photoSetId, destGroupId, index, Nothing)
        End Sub

        Public Overloads Sub MovePhotoSetAsync(ByVal photoSetId As Integer, ByVal destGroupId As Integer, ByVal index As Integer, ByVal userState As Object)
            If (Me.MovePhotoSetOperationCompleted Is Nothing) Then
                Me.MovePhotoSetOperationCompleted = AddressOf Me.OnMovePhotoSetOperationCompleted
            End If
            ' Same three-element order as the blocking MovePhotoSet.
            Me.InvokeAsync("MovePhotoSet", New Object() {photoSetId, destGroupId, index}, Me.MovePhotoSetOperationCompleted, userState)
        End Sub

        Private Sub OnMovePhotoSetOperationCompleted(ByVal arg As Object)
            If (Not (Me.MovePhotoSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with AsyncCompletedEventArgs, because there is no result to carry.
                RaiseEvent MovePhotoSetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes a GroupShiftOrder, not the ShiftOrder used by ReorderPhotoSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/ReorderGroup", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ReorderGroup(ByVal groupId As Integer, ByVal shiftOrder As GroupShiftOrder)
            ' groupId and the GroupShiftOrder value are sent; the result array is discarded.
            Me.Invoke("ReorderGroup", New Object() {groupId, shiftOrder})
        End Sub

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub ReorderGroupAsync(ByVal groupId As Integer, ByVal shiftOrder As GroupShiftOrder)
            Me.ReorderGroupAsync(groupId, shiftOrder, Nothing)
        End Sub

        Public Overloads Sub ReorderGroupAsync(ByVal groupId As Integer, ByVal shiftOrder As GroupShiftOrder, ByVal userState As Object)
            If (Me.ReorderGroupOperationCompleted Is Nothing) Then
                Me.ReorderGroupOperationCompleted = AddressOf Me.OnReorderGroupOperationCompleted
            End If
            ' Same two-element order as the blocking ReorderGroup.
            Me.InvokeAsync("ReorderGroup", New Object() {groupId, shiftOrder}, Me.ReorderGroupOperationCompleted, userState)
        End Sub

        Private Sub OnReorderGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReorderGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with AsyncCompletedEventArgs, because there is no result to carry.
                RaiseEvent ReorderGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' originalId comes first and replacedId second. Both are Integer, so a swapped pair is
        ''' sent as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/ReplacePhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ReplacePhoto(ByVal originalId As Integer, ByVal replacedId As Integer)
            ' originalId and replacedId are boxed into the two slots; the result array is
            ' discarded.
            Me.Invoke("ReplacePhoto", New Object() {originalId, replacedId})
        End Sub

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub ReplacePhotoAsync(ByVal originalId As Integer, ByVal replacedId As Integer)
            Me.ReplacePhotoAsync(originalId, replacedId, Nothing)
        End Sub

        Public Overloads Sub ReplacePhotoAsync(ByVal originalId As Integer, ByVal replacedId As Integer, ByVal userState As Object)
            If (Me.ReplacePhotoOperationCompleted Is Nothing) Then
                Me.ReplacePhotoOperationCompleted = AddressOf Me.OnReplacePhotoOperationCompleted
            End If
            ' Same two-element order as the blocking ReplacePhoto.
            Me.InvokeAsync("ReplacePhoto", New Object() {originalId, replacedId}, Me.ReplacePhotoOperationCompleted, userState)
        End Sub

        Private Sub OnReplacePhotoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReplacePhotoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with AsyncCompletedEventArgs, because there is no result to carry.
                RaiseEvent ReplacePhotoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The order is groupId, destGroupId, index, the same pattern as MovePhotoSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/MoveGroup", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub MoveGroup(ByVal groupId As Integer, ByVal destGroupId As Integer, ByVal index As Integer)
            ' Three boxed Integers in the order groupId, destGroupId, index; the result array is
            ' discarded.
            Me.Invoke("MoveGroup", New Object() {groupId, destGroupId, index})
        End Sub

        ''' <summary>
        ''' Forwards all three values plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub MoveGroupAsync(ByVal groupId As Integer, ByVal destGroupId As Integer, ByVal index As Integer)
            Me.MoveGroupAsync(groupId, destGroupId, index, Nothing)
        End Sub

        Public Overloads Sub MoveGroupAsync(ByVal groupId As Integer, ByVal destGroupId As Integer, ByVal index As Integer, ByVal userState As Object)
            If (Me.MoveGroupOperationCompleted Is Nothing) Then
                Me.MoveGroupOperationCompleted = AddressOf Me.OnMoveGroupOperationCompleted
            End If
            ' Same three-element order as the blocking MoveGroup.
            Me.InvokeAsync("MoveGroup", New Object() {groupId, destGroupId, index}, Me.MoveGroupOperationCompleted, userState)
        End Sub

        Private Sub OnMoveGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.MoveGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with AsyncCompletedEventArgs, because there is no result to carry.
                RaiseEvent MoveGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Cancels the pending Async call whose userState matches this argument. Calls started
        ''' through the overloads without userState were given Nothing as their key. A cancelled
        ''' call still raises its Completed event, with Cancelled set to True.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards unchanged. A call through a base-class reference skips this Shadows member
            ' but reaches the same base method, so both paths behave alike.
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and String.Empty return False before any parsing happens.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Returning before parsing lets the Url setter test an unset base address without
                ' throwing.
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw UriFormatException.
            ' The caller of this method receives that exception instead of a False result.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is either the explicit port or the scheme default (80 for http, 443 for https).
            ' An address therefore needs an explicit port of 1024 or more to count as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Both tests must pass. AndAlso skips the host comparison when the port is below
                ' 1024.
                Return true
            End If
            ' Reached for any other host, and for localHost on a port below 1024, such as 1023 or
            ' the https default of 443.
            Return false
        End Function
    End Class

End Namespace

' Gives the rest of the program typed calls to a remote request-reply contract, each available
' either as a blocking call that takes and returns plain body objects or as a call that returns a
' task. For every operation, a public method puts the caller's body object into its message
' wrapper and calls back into the same instance through the contract interface. That call lands on
' a hidden member, which sends the wrapper over the one channel held by the ClientBase base. The
' blocking path then takes the body out of the reply wrapper, while the task path hands back the
' reply wrapper itself. The channel is the only state these members touch, so opening, faulting or
' closing it affects every operation at once.
Option Strict On
Option Explicit On

Imports System

Namespace RSAvant2
    
    ''' <summary>
    ''' Typed proxy for the AvantIntegration2_72 contract. Every operation appears as four members:
    ''' a hidden interface implementation that talks to the channel, a public synchronous wrapper, a
    ''' hidden asynchronous interface implementation, and a public asynchronous wrapper. The
    ''' instance holds one channel. After a communication failure the client is in the Faulted state
    ''' and every later call on it throws, so abort it and build a new one instead of reusing it.
    ''' Close on a faulted client also throws, which is why Abort is the call to use there. The
    ''' GeneratedCode attribute and the Service_References folder mean this file is rebuilt from the
    ''' service metadata when the reference is updated, so hand changes here do not survive that.
    ''' DebuggerStepThrough makes the debugger step over these members, so a breakpoint must be set
    ''' inside one to stop in it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class AvantIntegration2_72Client
        Inherits System.ServiceModel.ClientBase(Of RSAvant2.AvantIntegration2_72)
        Implements RSAvant2.AvantIntegration2_72
        
        ''' <summary>
        ''' Takes the single endpoint configured for this contract from the application
        ''' configuration file. If there is none, or more than one, the base constructor throws, and
        ''' one of the named-endpoint overloads must be used instead.
        ''' </summary>
        Public Sub New()
            ' No connection is made here. The endpoint is only resolved now, and the channel opens
            ' on the first operation call or on an explicit Open.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects the configured endpoint whose name matches. The name must exist in the
        ''' configuration or construction fails.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' The name is matched against the name attribute of the client endpoints configured
            ' for this contract, not against an address or a binding name.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the binding and behaviours of the named configuration endpoint but replaces its
        ''' address with this string. The string must parse as an absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' The configured address is ignored in favour of this one. The binding, security mode
            ' included, still comes from configuration, so the new address's scheme has to be one
            ' that binding accepts.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but the EndpointAddress can also carry identity and address
        ''' headers along with the URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Any address headers carried by the EndpointAddress are added to every message this
            ' client sends, for every operation.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file at all. Timeouts, security and message size limits then come
        ''' only from the binding passed in.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Nothing is read from configuration with this overload, so endpoint behaviours
            ' configured for this contract do not apply to clients built this way.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Interface implementation, hidden from IntelliSense by EditorBrowsable Advanced. It is
        ''' the only place where the synchronous path for this operation reaches the channel; the
        ''' public overload below calls into it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_exportPoliciesDataGroupBy(ByVal request As RSAvant2.exportPoliciesDataGroupByRequest1) As RSAvant2.exportPoliciesDataGroupByResponse1 Implements RSAvant2.AvantIntegration2_72.exportPoliciesDataGroupBy
            ' Blocks the calling thread until the reply wrapper arrives or the operation timeout
            ' runs out. That timeout follows the binding's send timeout by default, and when it
            ' runs out a TimeoutException leaves this line.
            Return MyBase.Channel.exportPoliciesDataGroupBy(request)
        End Function
        
        ''' <summary>
        ''' Public synchronous entry point. It accepts and returns the bare body types, so callers
        ''' never build the wrapper themselves.
        ''' </summary>
        Public Function exportPoliciesDataGroupBy(ByVal exportPoliciesDataGroupByRequest As RSAvant2.exportPoliciesDataGroupByRequest) As RSAvant2.exportPoliciesDataGroupByResponse
            ' The channel only sends the message-contract wrapper type. The body object travels to
            ' the service solely as a member of it.
            Dim inValue As RSAvant2.exportPoliciesDataGroupByRequest1 = New RSAvant2.exportPoliciesDataGroupByRequest1()
            ' There is no check for Nothing. A Nothing argument is placed in the wrapper as it is,
            ' and what the service makes of an empty body is decided on the far side.
            inValue.exportPoliciesDataGroupByRequest = exportPoliciesDataGroupByRequest
            ' The call goes through the contract interface so that it lands on the member marked
            ' Implements, which is the one that uses the channel. The same-named public overload
            ' here only accepts the inner request type, so it cannot take the wrapper under Option
            ' Strict.
            Dim retVal As RSAvant2.exportPoliciesDataGroupByResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).exportPoliciesDataGroupBy(inValue)
            ' Only the body goes back to the caller. Nothing in this method catches exceptions, so
            ' faults, timeouts and communication errors from the channel reach the caller
            ' unchanged.
            Return retVal.exportPoliciesDataGroupByResponse
        End Function
        
        ''' <summary>
        ''' Hidden asynchronous interface member. It hands the wrapper to the channel and returns
        ''' the channel's task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_exportPoliciesDataGroupByAsync(ByVal request As RSAvant2.exportPoliciesDataGroupByRequest1) As System.Threading.Tasks.Task(Of RSAvant2.exportPoliciesDataGroupByResponse1) Implements RSAvant2.AvantIntegration2_72.exportPoliciesDataGroupByAsync
            ' MyBase.Channel is read when this method runs, not when the task runs. A failure
            ' while getting the channel therefore throws from the call itself, while failures on
            ' the wire surface through the returned task.
            Return MyBase.Channel.exportPoliciesDataGroupByAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous exportPoliciesDataGroupBy, this completes with the
        ''' exportPoliciesDataGroupByResponse1 wrapper rather than the body. Callers read its
        ''' exportPoliciesDataGroupByResponse member after awaiting. Every public Async wrapper in
        ''' this class follows the same pattern.
        ''' </summary>
        Public Function exportPoliciesDataGroupByAsync(ByVal exportPoliciesDataGroupByRequest As RSAvant2.exportPoliciesDataGroupByRequest) As System.Threading.Tasks.Task(Of RSAvant2.exportPoliciesDataGroupByResponse1)
            ' A new wrapper is built on every call, so overlapping exportPoliciesDataGroupByAsync
            ' calls each carry their own wrapper and cannot overwrite one another's body.
            Dim inValue As RSAvant2.exportPoliciesDataGroupByRequest1 = New RSAvant2.exportPoliciesDataGroupByRequest1()
            ' As in the synchronous path, nothing is validated before the task is created.
            ' Whatever the caller passed, Nothing included, is what gets sent.
            inValue.exportPoliciesDataGroupByRequest = exportPoliciesDataGroupByRequest
            ' The task from the interface call is handed back as it is, with no Await and no
            ' continuation. That is why the unwrapping done in the synchronous path does not
            ' happen here.
            Return CType(Me,RSAvant2.AvantIntegration2_72).exportPoliciesDataGroupByAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Hidden from IntelliSense only; the member stays Public and can be called. Its Implements
        ''' clause, not its name, binds it to the contract's prepareQuote, so renaming it would not
        ''' break the interface mapping.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_prepareQuote(ByVal request As RSAvant2.prepareQuoteRequest1) As RSAvant2.prepareQuoteResponse1 Implements RSAvant2.AvantIntegration2_72.prepareQuote
            ' Sends the wrapper and holds the calling thread until the reply arrives or the
            ' operation timeout expires. If the client has not been opened yet, this first use
            ' opens it.
            Return MyBase.Channel.prepareQuote(request)
        End Function
        
        ''' <summary>
        ''' On the class, prepareQuote names only this body-typed method. The wrapper-typed
        ''' prepareQuote exists only when the instance is viewed through the contract interface.
        ''' </summary>
        Public Function prepareQuote(ByVal prepareQuoteRequest As RSAvant2.prepareQuoteRequest) As RSAvant2.prepareQuoteResponse
            Dim inValue As RSAvant2.prepareQuoteRequest1 = New RSAvant2.prepareQuoteRequest1()
            inValue.prepareQuoteRequest = prepareQuoteRequest
            ' Routing through the interface reaches RSAvant2_AvantIntegration2_72_prepareQuote
            ' above. That member is the single point where this operation touches the channel,
            ' both for this wrapper and for any direct interface caller.
            Dim retVal As RSAvant2.prepareQuoteResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).prepareQuote(inValue)
            ' If the reply wrapper arrives with an empty prepareQuoteResponse member, Nothing is
            ' returned here without error, so callers need their own check.
            Return retVal.prepareQuoteResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_prepareQuoteAsync(ByVal request As RSAvant2.prepareQuoteRequest1) As System.Threading.Tasks.Task(Of RSAvant2.prepareQuoteResponse1) Implements RSAvant2.AvantIntegration2_72.prepareQuoteAsync
            ' Uses the same channel object as the synchronous prepareQuote, so a fault raised
            ' through either path leaves both unusable on this instance.
            Return MyBase.Channel.prepareQuoteAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with prepareQuoteResponse1; after awaiting, the body is in its
        ''' prepareQuoteResponse member.
        ''' </summary>
        Public Function prepareQuoteAsync(ByVal prepareQuoteRequest As RSAvant2.prepareQuoteRequest) As System.Threading.Tasks.Task(Of RSAvant2.prepareQuoteResponse1)
            ' Because each call gets a fresh wrapper, two overlapping prepareQuoteAsync calls
            ' never share request state on this side.
            Dim inValue As RSAvant2.prepareQuoteRequest1 = New RSAvant2.prepareQuoteRequest1()
            inValue.prepareQuoteRequest = prepareQuoteRequest
            ' Because the task is returned without Await, this method finishes before the reply
            ' arrives. If the task is dropped without being observed, any exception it later
            ' carries goes unnoticed.
            Return CType(Me,RSAvant2.AvantIntegration2_72).prepareQuoteAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Calling this member directly with a hand-built getCoversOffersRequest1 skips the public
        ''' wrapper and hands back the full reply wrapper rather than only its body.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getCoversOffers(ByVal request As RSAvant2.getCoversOffersRequest1) As RSAvant2.getCoversOffersResponse1 Implements RSAvant2.AvantIntegration2_72.getCoversOffers
            ' Exceptions are neither caught nor translated. A TimeoutException,
            ' CommunicationException or FaultException thrown by the channel leaves this method
            ' exactly as raised.
            Return MyBase.Channel.getCoversOffers(request)
        End Function
        
        ''' <summary>
        ''' On a client that has already been closed or aborted, the call path below ends in an
        ''' exception from the channel rather than in a reply.
        ''' </summary>
        Public Function getCoversOffers(ByVal getCoversOffersRequest As RSAvant2.getCoversOffersRequest) As RSAvant2.getCoversOffersResponse
            Dim inValue As RSAvant2.getCoversOffersRequest1 = New RSAvant2.getCoversOffersRequest1()
            inValue.getCoversOffersRequest = getCoversOffersRequest
            ' Going through the interface keeps a single channel-facing member for this operation,
            ' so how getCoversOffers reaches the wire is decided in the hidden member, not here.
            Dim retVal As RSAvant2.getCoversOffersResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getCoversOffers(inValue)
            ' retVal is read with no check, so a call that produced no wrapper object at all would
            ' throw NullReferenceException here rather than return Nothing.
            Return retVal.getCoversOffersResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getCoversOffersAsync(ByVal request As RSAvant2.getCoversOffersRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getCoversOffersResponse1) Implements RSAvant2.AvantIntegration2_72.getCoversOffersAsync
            ' Shares the channel with the synchronous getCoversOffers, so a failure on either path
            ' faults it for both.
            Return MyBase.Channel.getCoversOffersAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getCoversOffersResponse1; read getCoversOffersResponse from it for the
        ''' body.
        ''' </summary>
        Public Function getCoversOffersAsync(ByVal getCoversOffersRequest As RSAvant2.getCoversOffersRequest) As System.Threading.Tasks.Task(Of RSAvant2.getCoversOffersResponse1)
            Dim inValue As RSAvant2.getCoversOffersRequest1 = New RSAvant2.getCoversOffersRequest1()
            inValue.getCoversOffersRequest = getCoversOffersRequest
            ' No Await means no continuation is scheduled here. The context that the caller
            ' resumes on after awaiting is decided entirely by the caller's own Await.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getCoversOffersAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Public even though it is hidden in the editor, so code holding the class type can call
        ''' it by its prefixed name as well as through the contract interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getModelsFilter(ByVal request As RSAvant2.getModelsFilterRequest1) As RSAvant2.getModelsFilterResponse1 Implements RSAvant2.AvantIntegration2_72.getModelsFilter
            ' When the channel is still in the Created state, this call opens it first. The first
            ' operation on a new client can therefore fail because of connection set-up rather
            ' than because of the operation itself.
            Return MyBase.Channel.getModelsFilter(request)
        End Function
        
        ''' <summary>
        ''' Accepts only the body type. Passing the wrapper getModelsFilterRequest1 here does not
        ''' compile, because only the interface member takes that type.
        ''' </summary>
        Public Function getModelsFilter(ByVal getModelsFilterRequest As RSAvant2.getModelsFilterRequest) As RSAvant2.getModelsFilterResponse
            ' The wrapper lives only for this call; nothing keeps a reference to it after the
            ' method returns.
            Dim inValue As RSAvant2.getModelsFilterRequest1 = New RSAvant2.getModelsFilterRequest1()
            inValue.getModelsFilterRequest = getModelsFilterRequest
            Dim retVal As RSAvant2.getModelsFilterResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getModelsFilter(inValue)
            ' Only the body crosses back to the caller. Any other content of the reply wrapper is
            ' not passed on.
            Return retVal.getModelsFilterResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getModelsFilterAsync(ByVal request As RSAvant2.getModelsFilterRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getModelsFilterResponse1) Implements RSAvant2.AvantIntegration2_72.getModelsFilterAsync
            ' The operation timeout still applies. When it runs out, the task ends faulted with a
            ' TimeoutException instead of this line throwing.
            Return MyBase.Channel.getModelsFilterAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getModelsFilterResponse1, not with the body that the synchronous
        ''' getModelsFilter returns.
        ''' </summary>
        Public Function getModelsFilterAsync(ByVal getModelsFilterRequest As RSAvant2.getModelsFilterRequest) As System.Threading.Tasks.Task(Of RSAvant2.getModelsFilterResponse1)
            Dim inValue As RSAvant2.getModelsFilterRequest1 = New RSAvant2.getModelsFilterRequest1()
            inValue.getModelsFilterRequest = getModelsFilterRequest
            ' If the task is never awaited or observed, an exception it ends with goes unnoticed
            ' by the caller.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getModelsFilterAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The Implements clause ties this member to getMatchingVersions on the contract. An
        ''' interface member can be implemented only once in a class, so the public body-typed
        ''' getMatchingVersions below cannot take over that role.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getMatchingVersions(ByVal request As RSAvant2.getMatchingVersionsRequest1) As RSAvant2.getMatchingVersionsResponse1 Implements RSAvant2.AvantIntegration2_72.getMatchingVersions
            ' Once the channel has faulted, this line throws CommunicationObjectFaultedException
            ' on every later call, whichever operation is invoked.
            Return MyBase.Channel.getMatchingVersions(request)
        End Function
        
        ''' <summary>
        ''' Each call sends one request and waits for one reply. Earlier results are neither batched
        ''' nor cached on this side, so repeated calls with the same request all go to the service.
        ''' </summary>
        Public Function getMatchingVersions(ByVal getMatchingVersionsRequest As RSAvant2.getMatchingVersionsRequest) As RSAvant2.getMatchingVersionsResponse
            Dim inValue As RSAvant2.getMatchingVersionsRequest1 = New RSAvant2.getMatchingVersionsRequest1()
            inValue.getMatchingVersionsRequest = getMatchingVersionsRequest
            ' The cast to the contract interface is widening, so it cannot fail at run time; its
            ' only effect is to select the wrapper-typed member.
            Dim retVal As RSAvant2.getMatchingVersionsResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getMatchingVersions(inValue)
            ' A reply wrapper whose getMatchingVersionsResponse member is empty makes this return
            ' Nothing rather than throw.
            Return retVal.getMatchingVersionsResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getMatchingVersionsAsync(ByVal request As RSAvant2.getMatchingVersionsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getMatchingVersionsResponse1) Implements RSAvant2.AvantIntegration2_72.getMatchingVersionsAsync
            ' The wrapper is passed on unchanged, and the task carries the reply wrapper type the
            ' contract declares, so no conversion happens on either side of this line.
            Return MyBase.Channel.getMatchingVersionsAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getMatchingVersionsResponse1; the body is its getMatchingVersionsResponse
        ''' member.
        ''' </summary>
        Public Function getMatchingVersionsAsync(ByVal getMatchingVersionsRequest As RSAvant2.getMatchingVersionsRequest) As System.Threading.Tasks.Task(Of RSAvant2.getMatchingVersionsResponse1)
            ' The wrapper is made before the interface call, so a failure while constructing it
            ' throws directly from getMatchingVersionsAsync rather than through the task.
            Dim inValue As RSAvant2.getMatchingVersionsRequest1 = New RSAvant2.getMatchingVersionsRequest1()
            inValue.getMatchingVersionsRequest = getMatchingVersionsRequest
            ' The returned task may already be completed or faulted by the time the caller looks
            ' at it; awaiting handles both cases the same way.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getMatchingVersionsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Hiding affects only editor listings. Reflection, late binding and direct calls see this
        ''' member like any other Public one.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getRegistrationDateByPlate(ByVal request As RSAvant2.getRegistrationDateByPlateRequest1) As RSAvant2.getRegistrationDateByPlateResponse1 Implements RSAvant2.AvantIntegration2_72.getRegistrationDateByPlate
            ' The whole exchange happens inside this one call: serializing the request, the
            ' transport, and deserializing the reply. A reply that cannot be read back into
            ' getRegistrationDateByPlateResponse1 surfaces here as an exception.
            Return MyBase.Channel.getRegistrationDateByPlate(request)
        End Function
        
        ''' <summary>
        ''' Several threads may call this on the same instance, and they all go through the single
        ''' channel held by MyBase. A communication failure during one thread's call therefore
        ''' faults the client for the other threads too.
        ''' </summary>
        Public Function getRegistrationDateByPlate(ByVal getRegistrationDateByPlateRequest As RSAvant2.getRegistrationDateByPlateRequest) As RSAvant2.getRegistrationDateByPlateResponse
            Dim inValue As RSAvant2.getRegistrationDateByPlateRequest1 = New RSAvant2.getRegistrationDateByPlateRequest1()
            ' Nothing is checked before this assignment, so an invalid or empty request is
            ' rejected, if at all, only by the service.
            inValue.getRegistrationDateByPlateRequest = getRegistrationDateByPlateRequest
            Dim retVal As RSAvant2.getRegistrationDateByPlateResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getRegistrationDateByPlate(inValue)
            ' The body is returned as the service produced it; no field of it is read or adjusted
            ' on this side.
            Return retVal.getRegistrationDateByPlateResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getRegistrationDateByPlateAsync(ByVal request As RSAvant2.getRegistrationDateByPlateRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getRegistrationDateByPlateResponse1) Implements RSAvant2.AvantIntegration2_72.getRegistrationDateByPlateAsync
            ' Exceptions from this channel call reach the caller only when the task is awaited or
            ' its Result is read.
            Return MyBase.Channel.getRegistrationDateByPlateAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getRegistrationDateByPlateResponse1; read
        ''' getRegistrationDateByPlateResponse after awaiting.
        ''' </summary>
        Public Function getRegistrationDateByPlateAsync(ByVal getRegistrationDateByPlateRequest As RSAvant2.getRegistrationDateByPlateRequest) As System.Threading.Tasks.Task(Of RSAvant2.getRegistrationDateByPlateResponse1)
            Dim inValue As RSAvant2.getRegistrationDateByPlateRequest1 = New RSAvant2.getRegistrationDateByPlateRequest1()
            inValue.getRegistrationDateByPlateRequest = getRegistrationDateByPlateRequest
            ' Returned as it is. The call cannot be cancelled from here, because neither this
            ' method nor the contract member takes a CancellationToken.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getRegistrationDateByPlateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Whatever reply wrapper the channel produces is returned untouched, so callers of this
        ''' member see the full getVehicleAccessoriesByVersionBase7CodeResponse1 rather than its
        ''' body.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getVehicleAccessoriesByVersionBase7Code(ByVal request As RSAvant2.getVehicleAccessoriesByVersionBase7CodeRequest1) As RSAvant2.getVehicleAccessoriesByVersionBase7CodeResponse1 Implements RSAvant2.AvantIntegration2_72.getVehicleAccessoriesByVersionBase7Code
            ' MyBase.Channel is a proxy object separate from Me, so calling the same-named member
            ' on it goes to the wire and does not recurse into this class.
            Return MyBase.Channel.getVehicleAccessoriesByVersionBase7Code(request)
        End Function
        
        ''' <summary>
        ''' The caller's thread is held for the whole exchange; no task or thread pool work is
        ''' started on this path.
        ''' </summary>
        Public Function getVehicleAccessoriesByVersionBase7Code(ByVal getVehicleAccessoriesByVersionBase7CodeRequest As RSAvant2.getVehicleAccessoriesByVersionBase7CodeRequest) As RSAvant2.getVehicleAccessoriesByVersionBase7CodeResponse
            Dim inValue As RSAvant2.getVehicleAccessoriesByVersionBase7CodeRequest1 = New RSAvant2.getVehicleAccessoriesByVersionBase7CodeRequest1()
            inValue.getVehicleAccessoriesByVersionBase7CodeRequest = getVehicleAccessoriesByVersionBase7CodeRequest
            ' CType on Me creates no new object, so the same instance and the same channel serve
            ' the interface call.
            Dim retVal As RSAvant2.getVehicleAccessoriesByVersionBase7CodeResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getVehicleAccessoriesByVersionBase7Code(inValue)
            ' A missing body in the reply becomes a Nothing return value here, with no exception
            ' to signal it.
            Return retVal.getVehicleAccessoriesByVersionBase7CodeResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getVehicleAccessoriesByVersionBase7CodeAsync(ByVal request As RSAvant2.getVehicleAccessoriesByVersionBase7CodeRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getVehicleAccessoriesByVersionBase7CodeResponse1) Implements RSAvant2.AvantIntegration2_72.getVehicleAccessoriesByVersionBase7CodeAsync
            ' Runs on whatever thread called the public async wrapper; no thread switch happens
            ' before the channel takes the request.
            Return MyBase.Channel.getVehicleAccessoriesByVersionBase7CodeAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getVehicleAccessoriesByVersionBase7CodeResponse1; the body is its
        ''' getVehicleAccessoriesByVersionBase7CodeResponse member.
        ''' </summary>
        Public Function getVehicleAccessoriesByVersionBase7CodeAsync(ByVal getVehicleAccessoriesByVersionBase7CodeRequest As RSAvant2.getVehicleAccessoriesByVersionBase7CodeRequest) As System.Threading.Tasks.Task(Of RSAvant2.getVehicleAccessoriesByVersionBase7CodeResponse1)
            Dim inValue As RSAvant2.getVehicleAccessoriesByVersionBase7CodeRequest1 = New RSAvant2.getVehicleAccessoriesByVersionBase7CodeRequest1()
            inValue.getVehicleAccessoriesByVersionBase7CodeRequest = getVehicleAccessoriesByVersionBase7CodeRequest
            ' Several calls can be started before any of them is awaited, and they all run over
            ' this instance's one channel.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getVehicleAccessoriesByVersionBase7CodeAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Takes the message-contract wrapper directly. This member suits a caller that already
        ''' holds a getInstallmentsRequest1 and wants the whole reply wrapper back.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getInstallments(ByVal request As RSAvant2.getInstallmentsRequest1) As RSAvant2.getInstallmentsResponse1 Implements RSAvant2.AvantIntegration2_72.getInstallments
            ' A SOAP fault returned by the service arrives here as a FaultException and leaves the
            ' method unhandled.
            Return MyBase.Channel.getInstallments(request)
        End Function
        
        ''' <summary>
        ''' This call blocks. On a UI thread it freezes the interface for the full round trip, for
        ''' as long as the operation timeout allows.
        ''' </summary>
        Public Function getInstallments(ByVal getInstallmentsRequest As RSAvant2.getInstallmentsRequest) As RSAvant2.getInstallmentsResponse
            Dim inValue As RSAvant2.getInstallmentsRequest1 = New RSAvant2.getInstallmentsRequest1()
            ' This method sets no member of the wrapper other than the request body.
            inValue.getInstallmentsRequest = getInstallmentsRequest
            ' If the channel throws, retVal is never assigned and the next line does not run.
            Dim retVal As RSAvant2.getInstallmentsResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getInstallments(inValue)
            ' Returns the body, so the caller never sees getInstallmentsResponse1 on this path.
            Return retVal.getInstallmentsResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getInstallmentsAsync(ByVal request As RSAvant2.getInstallmentsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getInstallmentsResponse1) Implements RSAvant2.AvantIntegration2_72.getInstallmentsAsync
            ' The task completes on whatever thread the channel finishes on; nothing here marshals
            ' the result back to the caller's thread.
            Return MyBase.Channel.getInstallmentsAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getInstallmentsResponse1, not with the bare getInstallmentsResponse.
        ''' </summary>
        Public Function getInstallmentsAsync(ByVal getInstallmentsRequest As RSAvant2.getInstallmentsRequest) As System.Threading.Tasks.Task(Of RSAvant2.getInstallmentsResponse1)
            ' A new wrapper for each call keeps overlapping getInstallmentsAsync calls independent
            ' of one another on this side.
            Dim inValue As RSAvant2.getInstallmentsRequest1 = New RSAvant2.getInstallmentsRequest1()
            inValue.getInstallmentsRequest = getInstallmentsRequest
            ' No exception handling surrounds this call, so an exception thrown synchronously by
            ' the interface member propagates straight out of getInstallmentsAsync.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getInstallmentsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The prefixed name keeps this wrapper-typed implementation apart from the public
        ''' body-typed echoDummy, so both can be called on the class without ambiguity.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_echoDummy(ByVal request As RSAvant2.echoDummyRequest1) As RSAvant2.echoDummyResponse1 Implements RSAvant2.AvantIntegration2_72.echoDummy
            ' This call can be the first use of the client and so also opens it. A failure to open
            ' therefore appears here, not in the constructor.
            Return MyBase.Channel.echoDummy(request)
        End Function
        
        ''' <summary>
        ''' Wraps, sends and unwraps in the same way as the other operations; nothing is handled
        ''' specially for echoDummy.
        ''' </summary>
        Public Function echoDummy(ByVal echoDummyRequest As RSAvant2.echoDummyRequest) As RSAvant2.echoDummyResponse
            Dim inValue As RSAvant2.echoDummyRequest1 = New RSAvant2.echoDummyRequest1()
            inValue.echoDummyRequest = echoDummyRequest
            ' The contract interface's echoDummy takes echoDummyRequest1, which is why the
            ' wrapper, not the body, is passed here.
            Dim retVal As RSAvant2.echoDummyResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).echoDummy(inValue)
            ' If the service replies with an empty echoDummyResponse member, Nothing is returned
            ' without error.
            Return retVal.echoDummyResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_echoDummyAsync(ByVal request As RSAvant2.echoDummyRequest1) As System.Threading.Tasks.Task(Of RSAvant2.echoDummyResponse1) Implements RSAvant2.AvantIntegration2_72.echoDummyAsync
            ' Returns the channel's task directly. A client that is faulted or closed makes this
            ' path fail just as it makes the synchronous echoDummy fail.
            Return MyBase.Channel.echoDummyAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with echoDummyResponse1; read echoDummyResponse from it.
        ''' </summary>
        Public Function echoDummyAsync(ByVal echoDummyRequest As RSAvant2.echoDummyRequest) As System.Threading.Tasks.Task(Of RSAvant2.echoDummyResponse1)
            ' The wrapper is built on the caller's thread before any network work begins.
            Dim inValue As RSAvant2.echoDummyRequest1 = New RSAvant2.echoDummyRequest1()
            inValue.echoDummyRequest = echoDummyRequest
            ' Awaiting the returned task more than once does not send the request again, because
            ' the send belongs to the single interface call made here.
            Return CType(Me,RSAvant2.AvantIntegration2_72).echoDummyAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Hidden in the editor but still Public. When it is called directly, no body-level wrapper
        ''' runs before or after it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getProductCompanyTuningsValues(ByVal request As RSAvant2.getProductCompanyTuningsValuesRequest1) As RSAvant2.getProductCompanyTuningsValuesResponse1 Implements RSAvant2.AvantIntegration2_72.getProductCompanyTuningsValues
            ' Any exception the channel raises leaves unchanged; nothing in this class logs it,
            ' retries the call or wraps the exception.
            Return MyBase.Channel.getProductCompanyTuningsValues(request)
        End Function
        
        ''' <summary>
        ''' Each call is one round trip. Results are not kept on this side, so repeated identical
        ''' requests each reach the service.
        ''' </summary>
        Public Function getProductCompanyTuningsValues(ByVal getProductCompanyTuningsValuesRequest As RSAvant2.getProductCompanyTuningsValuesRequest) As RSAvant2.getProductCompanyTuningsValuesResponse
            Dim inValue As RSAvant2.getProductCompanyTuningsValuesRequest1 = New RSAvant2.getProductCompanyTuningsValuesRequest1()
            inValue.getProductCompanyTuningsValuesRequest = getProductCompanyTuningsValuesRequest
            ' Dispatching through the interface binds to
            ' RSAvant2_AvantIntegration2_72_getProductCompanyTuningsValues, the member marked
            ' Implements for this operation.
            Dim retVal As RSAvant2.getProductCompanyTuningsValuesResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getProductCompanyTuningsValues(inValue)
            ' Nothing is returned when the reply wrapper carries no
            ' getProductCompanyTuningsValuesResponse, and the caller must test for it.
            Return retVal.getProductCompanyTuningsValuesResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getProductCompanyTuningsValuesAsync(ByVal request As RSAvant2.getProductCompanyTuningsValuesRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getProductCompanyTuningsValuesResponse1) Implements RSAvant2.AvantIntegration2_72.getProductCompanyTuningsValuesAsync
            ' When the operation timeout elapses, the returned task ends with a TimeoutException
            ' instead of a result.
            Return MyBase.Channel.getProductCompanyTuningsValuesAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getProductCompanyTuningsValuesResponse1; the body is its
        ''' getProductCompanyTuningsValuesResponse member.
        ''' </summary>
        Public Function getProductCompanyTuningsValuesAsync(ByVal getProductCompanyTuningsValuesRequest As RSAvant2.getProductCompanyTuningsValuesRequest) As System.Threading.Tasks.Task(Of RSAvant2.getProductCompanyTuningsValuesResponse1)
            Dim inValue As RSAvant2.getProductCompanyTuningsValuesRequest1 = New RSAvant2.getProductCompanyTuningsValuesRequest1()
            ' Assigned on the calling thread before the interface call starts the operation.
            inValue.getProductCompanyTuningsValuesRequest = getProductCompanyTuningsValuesRequest
            ' Several getProductCompanyTuningsValuesAsync tasks may be in flight on one instance
            ' at the same time, and they all share its single channel.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getProductCompanyTuningsValuesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Only this member and its async counterpart below send getEngineTypes on the channel; the
        ''' public methods reach the wire solely through them.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getEngineTypes(ByVal request As RSAvant2.getEngineTypesRequest1) As RSAvant2.getEngineTypesResponse1 Implements RSAvant2.AvantIntegration2_72.getEngineTypes
            ' The calling thread waits here for the reply. The wait ends with the reply, with a
            ' fault, or when the operation timeout runs out.
            Return MyBase.Channel.getEngineTypes(request)
        End Function
        
        ''' <summary>
        ''' A Nothing getEngineTypesRequest is accepted and sent inside the wrapper; whether that
        ''' request is valid is decided by the service.
        ''' </summary>
        Public Function getEngineTypes(ByVal getEngineTypesRequest As RSAvant2.getEngineTypesRequest) As RSAvant2.getEngineTypesResponse
            Dim inValue As RSAvant2.getEngineTypesRequest1 = New RSAvant2.getEngineTypesRequest1()
            inValue.getEngineTypesRequest = getEngineTypesRequest
            ' retVal is assigned only when the channel returns normally; any failure skips the
            ' unwrapping on the next line.
            Dim retVal As RSAvant2.getEngineTypesResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getEngineTypes(inValue)
            ' The reply wrapper goes out of scope here, and only its getEngineTypesResponse member
            ' survives the call.
            Return retVal.getEngineTypesResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getEngineTypesAsync(ByVal request As RSAvant2.getEngineTypesRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getEngineTypesResponse1) Implements RSAvant2.AvantIntegration2_72.getEngineTypesAsync
            ' MyBase.Channel is read on the thread that called getEngineTypesAsync.
            Return MyBase.Channel.getEngineTypesAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getEngineTypesResponse1; read getEngineTypesResponse after awaiting.
        ''' </summary>
        Public Function getEngineTypesAsync(ByVal getEngineTypesRequest As RSAvant2.getEngineTypesRequest) As System.Threading.Tasks.Task(Of RSAvant2.getEngineTypesResponse1)
            Dim inValue As RSAvant2.getEngineTypesRequest1 = New RSAvant2.getEngineTypesRequest1()
            inValue.getEngineTypesRequest = getEngineTypesRequest
            ' The method is not marked Async, so it returns the interface's task object itself
            ' rather than a new task wrapping it.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getEngineTypesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Still reachable from outside the class under its prefixed name, since EditorBrowsable
        ''' affects only editor listings.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getQuotationResults(ByVal request As RSAvant2.getQuotationResultsRequest1) As RSAvant2.getQuotationResultsResponse1 Implements RSAvant2.AvantIntegration2_72.getQuotationResults
            ' A communication failure on this line faults the shared channel, which stops every
            ' other operation on the same client as well.
            Return MyBase.Channel.getQuotationResults(request)
        End Function
        
        ''' <summary>
        ''' No overload takes a timeout. The only limit on how long this blocks is the client's
        ''' operation timeout.
        ''' </summary>
        Public Function getQuotationResults(ByVal getQuotationResultsRequest As RSAvant2.getQuotationResultsRequest) As RSAvant2.getQuotationResultsResponse
            Dim inValue As RSAvant2.getQuotationResultsRequest1 = New RSAvant2.getQuotationResultsRequest1()
            inValue.getQuotationResultsRequest = getQuotationResultsRequest
            ' The widening cast keeps Option Strict satisfied and always succeeds, because this
            ' class implements the contract.
            Dim retVal As RSAvant2.getQuotationResultsResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getQuotationResults(inValue)
            ' A reply with no body yields Nothing here; no default object is put in its place.
            Return retVal.getQuotationResultsResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getQuotationResultsAsync(ByVal request As RSAvant2.getQuotationResultsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getQuotationResultsResponse1) Implements RSAvant2.AvantIntegration2_72.getQuotationResultsAsync
            ' Uses the same channel as the blocking getQuotationResults. Both styles may be mixed
            ' on one client, and both depend on its single state.
            Return MyBase.Channel.getQuotationResultsAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getQuotationResultsResponse1, not with the body that the synchronous
        ''' getQuotationResults returns.
        ''' </summary>
        Public Function getQuotationResultsAsync(ByVal getQuotationResultsRequest As RSAvant2.getQuotationResultsRequest) As System.Threading.Tasks.Task(Of RSAvant2.getQuotationResultsResponse1)
            Dim inValue As RSAvant2.getQuotationResultsRequest1 = New RSAvant2.getQuotationResultsRequest1()
            inValue.getQuotationResultsRequest = getQuotationResultsRequest
            ' The interface member's task is returned as it is, so its status, exception and
            ' result are exactly those the channel produced.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getQuotationResultsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The Implements clause maps the interface's getAvantLists here whatever this method is
        ''' called. Changing its parameter or return type would break that mapping and stop the
        ''' class compiling.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getAvantLists(ByVal request As RSAvant2.getAvantListsRequest1) As RSAvant2.getAvantListsResponse1 Implements RSAvant2.AvantIntegration2_72.getAvantLists
            ' While the client is still in the Created state this call opens it implicitly, so a
            ' first call can also fail during connection set-up.
            Return MyBase.Channel.getAvantLists(request)
        End Function
        
        ''' <summary>
        ''' Returns the body of the reply. To get the reply wrapper instead, call through the
        ''' contract interface or use getAvantListsAsync.
        ''' </summary>
        Public Function getAvantLists(ByVal getAvantListsRequest As RSAvant2.getAvantListsRequest) As RSAvant2.getAvantListsResponse
            ' The wrapper is a new object on every call and is never reused, so no state carries
            ' over from one getAvantLists call to the next.
            Dim inValue As RSAvant2.getAvantListsRequest1 = New RSAvant2.getAvantListsRequest1()
            inValue.getAvantListsRequest = getAvantListsRequest
            ' Hands control to the hidden implementation above through the interface; no other
            ' path from this method reaches the channel.
            Dim retVal As RSAvant2.getAvantListsResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getAvantLists(inValue)
            ' An empty body member in the reply makes this return Nothing.
            Return retVal.getAvantListsResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getAvantListsAsync(ByVal request As RSAvant2.getAvantListsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getAvantListsResponse1) Implements RSAvant2.AvantIntegration2_72.getAvantListsAsync
            ' The request wrapper passed in is the one built in getAvantListsAsync, and this line
            ' adds nothing to it.
            Return MyBase.Channel.getAvantListsAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getAvantListsResponse1; the body is its getAvantListsResponse member.
        ''' </summary>
        Public Function getAvantListsAsync(ByVal getAvantListsRequest As RSAvant2.getAvantListsRequest) As System.Threading.Tasks.Task(Of RSAvant2.getAvantListsResponse1)
            Dim inValue As RSAvant2.getAvantListsRequest1 = New RSAvant2.getAvantListsRequest1()
            inValue.getAvantListsRequest = getAvantListsRequest
            ' No code in this class runs when the reply arrives; the caller's continuation is the
            ' first code to see it.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getAvantListsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Returns the whole getIssuanceResultResponse1, because no unwrapping happens in this
        ''' member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getIssuanceResult(ByVal request As RSAvant2.getIssuanceResultRequest1) As RSAvant2.getIssuanceResultResponse1 Implements RSAvant2.AvantIntegration2_72.getIssuanceResult
            ' On a client that has already been closed, this throws ObjectDisposedException
            ' instead of sending.
            Return MyBase.Channel.getIssuanceResult(request)
        End Function
        
        ''' <summary>
        ''' Calling this repeatedly costs one full round trip per call, because nothing is cached
        ''' here.
        ''' </summary>
        Public Function getIssuanceResult(ByVal getIssuanceResultRequest As RSAvant2.getIssuanceResultRequest) As RSAvant2.getIssuanceResultResponse
            Dim inValue As RSAvant2.getIssuanceResultRequest1 = New RSAvant2.getIssuanceResultRequest1()
            ' The request body is attached without any validation.
            inValue.getIssuanceResultRequest = getIssuanceResultRequest
            ' Any exception from the channel escapes at this line, which leaves retVal unset and
            ' skips the return below.
            Dim retVal As RSAvant2.getIssuanceResultResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getIssuanceResult(inValue)
            ' The caller receives only getIssuanceResultResponse, and a missing body shows up as
            ' Nothing.
            Return retVal.getIssuanceResultResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getIssuanceResultAsync(ByVal request As RSAvant2.getIssuanceResultRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getIssuanceResultResponse1) Implements RSAvant2.AvantIntegration2_72.getIssuanceResultAsync
            ' This is the only line where the async form of getIssuanceResult reaches the channel,
            ' matching the pattern of the synchronous hidden member.
            Return MyBase.Channel.getIssuanceResultAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getIssuanceResultResponse1; read getIssuanceResultResponse from it.
        ''' </summary>
        Public Function getIssuanceResultAsync(ByVal getIssuanceResultRequest As RSAvant2.getIssuanceResultRequest) As System.Threading.Tasks.Task(Of RSAvant2.getIssuanceResultResponse1)
            Dim inValue As RSAvant2.getIssuanceResultRequest1 = New RSAvant2.getIssuanceResultRequest1()
            inValue.getIssuanceResultRequest = getIssuanceResultRequest
            ' The task is not awaited here, so no context switch happens inside this method.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getIssuanceResultAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Direct callers of this member must build getAvantListsParamsRequest1 themselves and read
        ''' the body out of the reply wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getAvantListsParams(ByVal request As RSAvant2.getAvantListsParamsRequest1) As RSAvant2.getAvantListsParamsResponse1 Implements RSAvant2.AvantIntegration2_72.getAvantListsParams
            ' Runs on the caller's thread and holds it until the reply, a fault, or the end of the
            ' operation timeout.
            Return MyBase.Channel.getAvantListsParams(request)
        End Function
        
        ''' <summary>
        ''' A Nothing argument is not rejected; it is wrapped and sent like any other value.
        ''' </summary>
        Public Function getAvantListsParams(ByVal getAvantListsParamsRequest As RSAvant2.getAvantListsParamsRequest) As RSAvant2.getAvantListsParamsResponse
            Dim inValue As RSAvant2.getAvantListsParamsRequest1 = New RSAvant2.getAvantListsParamsRequest1()
            inValue.getAvantListsParamsRequest = getAvantListsParamsRequest
            ' Goes through the contract interface to
            ' RSAvant2_AvantIntegration2_72_getAvantListsParams, which is where the channel is
            ' used.
            Dim retVal As RSAvant2.getAvantListsParamsResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getAvantListsParams(inValue)
            ' The reply body is not checked for Nothing; if it is missing, Nothing goes back to
            ' the caller as it is.
            Return retVal.getAvantListsParamsResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getAvantListsParamsAsync(ByVal request As RSAvant2.getAvantListsParamsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getAvantListsParamsResponse1) Implements RSAvant2.AvantIntegration2_72.getAvantListsParamsAsync
            ' Returns the proxy's task. Any exception it ends with is one of the channel's own
            ' exception types, not wrapped by this class.
            Return MyBase.Channel.getAvantListsParamsAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getAvantListsParamsResponse1; the body is its getAvantListsParamsResponse
        ''' member.
        ''' </summary>
        Public Function getAvantListsParamsAsync(ByVal getAvantListsParamsRequest As RSAvant2.getAvantListsParamsRequest) As System.Threading.Tasks.Task(Of RSAvant2.getAvantListsParamsResponse1)
            Dim inValue As RSAvant2.getAvantListsParamsRequest1 = New RSAvant2.getAvantListsParamsRequest1()
            inValue.getAvantListsParamsRequest = getAvantListsParamsRequest
            ' Starting the call here does not wait for any other call on this client to finish
            ' first; overlapping requests share the channel.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getAvantListsParamsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Public and callable by its prefixed name, although editors set to hide advanced members
        ''' will not list it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getJobs(ByVal request As RSAvant2.getJobsRequest1) As RSAvant2.getJobsResponse1 Implements RSAvant2.AvantIntegration2_72.getJobs
            ' No exception filter or translation sits between the channel and the caller of
            ' getJobs.
            Return MyBase.Channel.getJobs(request)
        End Function
        
        ''' <summary>
        ''' Gives the caller the body at once, at the cost of holding the thread for the full round
        ''' trip.
        ''' </summary>
        Public Function getJobs(ByVal getJobsRequest As RSAvant2.getJobsRequest) As RSAvant2.getJobsResponse
            ' One wrapper is built per call, and it is not kept after the method returns.
            Dim inValue As RSAvant2.getJobsRequest1 = New RSAvant2.getJobsRequest1()
            inValue.getJobsRequest = getJobsRequest
            ' Viewed through the interface, Me exposes a getJobs that takes getJobsRequest1, and
            ' that is the member this line calls.
            Dim retVal As RSAvant2.getJobsResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getJobs(inValue)
            ' Returns the reply's getJobsResponse member unchanged, including when it is Nothing.
            Return retVal.getJobsResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getJobsAsync(ByVal request As RSAvant2.getJobsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getJobsResponse1) Implements RSAvant2.AvantIntegration2_72.getJobsAsync
            ' The contract's getJobsAsync is implemented only here, so how the async form of
            ' getJobs reaches the wire is decided in this member alone.
            Return MyBase.Channel.getJobsAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getJobsResponse1, not with the bare getJobsResponse.
        ''' </summary>
        Public Function getJobsAsync(ByVal getJobsRequest As RSAvant2.getJobsRequest) As System.Threading.Tasks.Task(Of RSAvant2.getJobsResponse1)
            Dim inValue As RSAvant2.getJobsRequest1 = New RSAvant2.getJobsRequest1()
            inValue.getJobsRequest = getJobsRequest
            ' The returned task is the channel's own, and this class offers no way to cancel it.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getJobsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements getVersionsFilter of the contract; the Implements clause, not the name,
        ''' decides that calls made through the interface land here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getVersionsFilter(ByVal request As RSAvant2.getVersionsFilterRequest1) As RSAvant2.getVersionsFilterResponse1 Implements RSAvant2.AvantIntegration2_72.getVersionsFilter
            ' The call returns only once the reply has been fully received and deserialized into
            ' getVersionsFilterResponse1.
            Return MyBase.Channel.getVersionsFilter(request)
        End Function
        
        ''' <summary>
        ''' Overlapping calls from several threads on one client all travel over the one channel.
        ''' </summary>
        Public Function getVersionsFilter(ByVal getVersionsFilterRequest As RSAvant2.getVersionsFilterRequest) As RSAvant2.getVersionsFilterResponse
            Dim inValue As RSAvant2.getVersionsFilterRequest1 = New RSAvant2.getVersionsFilterRequest1()
            ' The caller's object becomes the only member of the wrapper that this method sets.
            inValue.getVersionsFilterRequest = getVersionsFilterRequest
            ' The cast always succeeds, since Me implements the contract; its only effect is to
            ' choose which getVersionsFilter is called.
            Dim retVal As RSAvant2.getVersionsFilterResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getVersionsFilter(inValue)
            ' An absent body in the reply gives Nothing back here.
            Return retVal.getVersionsFilterResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getVersionsFilterAsync(ByVal request As RSAvant2.getVersionsFilterRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getVersionsFilterResponse1) Implements RSAvant2.AvantIntegration2_72.getVersionsFilterAsync
            ' The hidden async member neither wraps nor observes the task; its faults are left for
            ' whoever awaits it.
            Return MyBase.Channel.getVersionsFilterAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getVersionsFilterResponse1; read getVersionsFilterResponse after
        ''' awaiting.
        ''' </summary>
        Public Function getVersionsFilterAsync(ByVal getVersionsFilterRequest As RSAvant2.getVersionsFilterRequest) As System.Threading.Tasks.Task(Of RSAvant2.getVersionsFilterResponse1)
            Dim inValue As RSAvant2.getVersionsFilterRequest1 = New RSAvant2.getVersionsFilterRequest1()
            inValue.getVersionsFilterRequest = getVersionsFilterRequest
            ' With no Async keyword and no Try block here, an exception thrown before the task
            ' exists escapes from this call directly.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getVersionsFilterAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Reachable by anything that holds the contract interface. The public getPaymentTypes
        ''' below is the body-typed route to the same channel call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getPaymentTypes(ByVal request As RSAvant2.getPaymentTypesRequest1) As RSAvant2.getPaymentTypesResponse1 Implements RSAvant2.AvantIntegration2_72.getPaymentTypes
            ' On a client still in the Created state, the first call opens it here before sending.
            Return MyBase.Channel.getPaymentTypes(request)
        End Function
        
        ''' <summary>
        ''' There is no retry, caching or fallback: each call makes one request and ends with one
        ''' reply or one exception.
        ''' </summary>
        Public Function getPaymentTypes(ByVal getPaymentTypesRequest As RSAvant2.getPaymentTypesRequest) As RSAvant2.getPaymentTypesResponse
            Dim inValue As RSAvant2.getPaymentTypesRequest1 = New RSAvant2.getPaymentTypesRequest1()
            ' Any request is accepted here, Nothing included, and the service decides what is
            ' valid.
            inValue.getPaymentTypesRequest = getPaymentTypesRequest
            ' The call through the interface binds to the wrapper-typed member, never to this
            ' method, because the parameter types differ, so no recursion can occur.
            Dim retVal As RSAvant2.getPaymentTypesResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getPaymentTypes(inValue)
            ' Hands back only the body, which is Nothing if the reply carried none.
            Return retVal.getPaymentTypesResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getPaymentTypesAsync(ByVal request As RSAvant2.getPaymentTypesRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getPaymentTypesResponse1) Implements RSAvant2.AvantIntegration2_72.getPaymentTypesAsync
            ' Uses the shared channel, so a fault caused by any earlier call makes this call fail
            ' as well.
            Return MyBase.Channel.getPaymentTypesAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getPaymentTypesResponse1; the body is its getPaymentTypesResponse member.
        ''' </summary>
        Public Function getPaymentTypesAsync(ByVal getPaymentTypesRequest As RSAvant2.getPaymentTypesRequest) As System.Threading.Tasks.Task(Of RSAvant2.getPaymentTypesResponse1)
            Dim inValue As RSAvant2.getPaymentTypesRequest1 = New RSAvant2.getPaymentTypesRequest1()
            inValue.getPaymentTypesRequest = getPaymentTypesRequest
            ' The returned task is the only handle on this request; this class offers no other way
            ' to wait for it or cancel it.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getPaymentTypesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' A direct caller gets the whole exportPoliciesDataResponse1 back, wrapper included.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_exportPoliciesData(ByVal request As RSAvant2.exportPoliciesDataRequest1) As RSAvant2.exportPoliciesDataResponse1 Implements RSAvant2.AvantIntegration2_72.exportPoliciesData
            ' Blocks for the whole exchange, so a slow or large reply holds the calling thread
            ' until it arrives or the operation timeout runs out.
            Return MyBase.Channel.exportPoliciesData(request)
        End Function
        
        ''' <summary>
        ''' Export replies can be large. A reply above the binding's receive size limit faults the
        ''' client instead of returning partial data.
        ''' </summary>
        Public Function exportPoliciesData(ByVal exportPoliciesDataRequest As RSAvant2.exportPoliciesDataRequest) As RSAvant2.exportPoliciesDataResponse
            ' A new wrapper is made for each call.
            Dim inValue As RSAvant2.exportPoliciesDataRequest1 = New RSAvant2.exportPoliciesDataRequest1()
            ' The request body is placed into the wrapper as given.
            inValue.exportPoliciesDataRequest = exportPoliciesDataRequest
            ' An oversized or failed reply throws out of this line, so the return below never runs
            ' on that path.
            Dim retVal As RSAvant2.exportPoliciesDataResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).exportPoliciesData(inValue)
            ' The body of the reply is returned, or Nothing if the reply had no body.
            Return retVal.exportPoliciesDataResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_exportPoliciesDataAsync(ByVal request As RSAvant2.exportPoliciesDataRequest1) As System.Threading.Tasks.Task(Of RSAvant2.exportPoliciesDataResponse1) Implements RSAvant2.AvantIntegration2_72.exportPoliciesDataAsync
            ' Returns the channel's task at once; the reply becomes the task's result when it
            ' arrives.
            Return MyBase.Channel.exportPoliciesDataAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with exportPoliciesDataResponse1. Read exportPoliciesDataResponse from it; the
        ''' binding's size limit applies here too.
        ''' </summary>
        Public Function exportPoliciesDataAsync(ByVal exportPoliciesDataRequest As RSAvant2.exportPoliciesDataRequest) As System.Threading.Tasks.Task(Of RSAvant2.exportPoliciesDataResponse1)
            ' Built on the calling thread before the call is started.
            Dim inValue As RSAvant2.exportPoliciesDataRequest1 = New RSAvant2.exportPoliciesDataRequest1()
            inValue.exportPoliciesDataRequest = exportPoliciesDataRequest
            ' Returned without Await, so the task completes when the channel finishes and not
            ' before.
            Return CType(Me,RSAvant2.AvantIntegration2_72).exportPoliciesDataAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Hidden from editor listings. Direct callers get prepareCarQuoteResponse1 back and must
        ''' unwrap it themselves.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_prepareCarQuote(ByVal request As RSAvant2.prepareCarQuoteRequest1) As RSAvant2.prepareCarQuoteResponse1 Implements RSAvant2.AvantIntegration2_72.prepareCarQuote
            ' Exceptions reach the caller exactly as the channel throws them.
            Return MyBase.Channel.prepareCarQuote(request)
        End Function
        
        ''' <summary>
        ''' Each call sends a separate request, so two identical calls make two round trips.
        ''' </summary>
        Public Function prepareCarQuote(ByVal prepareCarQuoteRequest As RSAvant2.prepareCarQuoteRequest) As RSAvant2.prepareCarQuoteResponse
            Dim inValue As RSAvant2.prepareCarQuoteRequest1 = New RSAvant2.prepareCarQuoteRequest1()
            ' The caller's object is attached without any check.
            inValue.prepareCarQuoteRequest = prepareCarQuoteRequest
            ' Reaches RSAvant2_AvantIntegration2_72_prepareCarQuote through the contract
            ' interface; that member holds the only synchronous channel call for this operation.
            Dim retVal As RSAvant2.prepareCarQuoteResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).prepareCarQuote(inValue)
            ' Nothing comes back when the reply's body member is empty.
            Return retVal.prepareCarQuoteResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_prepareCarQuoteAsync(ByVal request As RSAvant2.prepareCarQuoteRequest1) As System.Threading.Tasks.Task(Of RSAvant2.prepareCarQuoteResponse1) Implements RSAvant2.AvantIntegration2_72.prepareCarQuoteAsync
            ' Returns the channel's task for prepareCarQuote. The task runs over the client's
            ' single channel, which every other call shares.
            Return MyBase.Channel.prepareCarQuoteAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with prepareCarQuoteResponse1; the body is its prepareCarQuoteResponse member.
        ''' </summary>
        Public Function prepareCarQuoteAsync(ByVal prepareCarQuoteRequest As RSAvant2.prepareCarQuoteRequest) As System.Threading.Tasks.Task(Of RSAvant2.prepareCarQuoteResponse1)
            Dim inValue As RSAvant2.prepareCarQuoteRequest1 = New RSAvant2.prepareCarQuoteRequest1()
            inValue.prepareCarQuoteRequest = prepareCarQuoteRequest
            ' Not awaited, so any exception thrown synchronously by the interface member
            ' propagates out of this method immediately.
            Return CType(Me,RSAvant2.AvantIntegration2_72).prepareCarQuoteAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements the contract's getVersions. Calling it by its own name bypasses the public
        ''' body-typed wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getVersions(ByVal request As RSAvant2.getVersionsRequest1) As RSAvant2.getVersionsResponse1 Implements RSAvant2.AvantIntegration2_72.getVersions
            ' The calling thread stays here until the reply arrives or the operation timeout
            ' expires.
            Return MyBase.Channel.getVersions(request)
        End Function
        
        ''' <summary>
        ''' Returns the body only, which is where it differs from getVersionsAsync.
        ''' </summary>
        Public Function getVersions(ByVal getVersionsRequest As RSAvant2.getVersionsRequest) As RSAvant2.getVersionsResponse
            Dim inValue As RSAvant2.getVersionsRequest1 = New RSAvant2.getVersionsRequest1()
            ' Nothing is validated before the request is wrapped.
            inValue.getVersionsRequest = getVersionsRequest
            ' The cast is to an interface that Me implements, so it never throws; it only selects
            ' the wrapper-typed getVersions.
            Dim retVal As RSAvant2.getVersionsResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getVersions(inValue)
            ' If retVal carries an empty body member, the result is Nothing.
            Return retVal.getVersionsResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getVersionsAsync(ByVal request As RSAvant2.getVersionsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getVersionsResponse1) Implements RSAvant2.AvantIntegration2_72.getVersionsAsync
            ' The task may complete on a thread other than the caller's, and this method does not
            ' marshal it back.
            Return MyBase.Channel.getVersionsAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getVersionsResponse1, not with the body that the synchronous getVersions
        ''' returns.
        ''' </summary>
        Public Function getVersionsAsync(ByVal getVersionsRequest As RSAvant2.getVersionsRequest) As System.Threading.Tasks.Task(Of RSAvant2.getVersionsResponse1)
            Dim inValue As RSAvant2.getVersionsRequest1 = New RSAvant2.getVersionsRequest1()
            inValue.getVersionsRequest = getVersionsRequest
            ' Returned without Await, so the method finishes at once and the caller decides when
            ' to await.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getVersionsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the only synchronous member that sends quote on the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_quote(ByVal request As RSAvant2.quoteRequest1) As RSAvant2.quoteResponse1 Implements RSAvant2.AvantIntegration2_72.quote
            ' A SOAP fault from the service arrives here as a FaultException and passes straight
            ' through.
            Return MyBase.Channel.quote(request)
        End Function
        
        ''' <summary>
        ''' The call has no timeout parameter of its own; the client's operation timeout is the only
        ''' limit on how long it blocks.
        ''' </summary>
        Public Function quote(ByVal quoteRequest As RSAvant2.quoteRequest) As RSAvant2.quoteResponse
            Dim inValue As RSAvant2.quoteRequest1 = New RSAvant2.quoteRequest1()
            ' A Nothing quoteRequest is sent inside the wrapper without complaint on this side.
            inValue.quoteRequest = quoteRequest
            ' Passes through the interface so that only the hidden member above deals with the
            ' channel for quote.
            Dim retVal As RSAvant2.quoteResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).quote(inValue)
            ' The reply wrapper is dropped once its body has been read.
            Return retVal.quoteResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_quoteAsync(ByVal request As RSAvant2.quoteRequest1) As System.Threading.Tasks.Task(Of RSAvant2.quoteResponse1) Implements RSAvant2.AvantIntegration2_72.quoteAsync
            ' Shares this client's one channel with the blocking quote and with every other
            ' operation.
            Return MyBase.Channel.quoteAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with quoteResponse1; read quoteResponse after awaiting.
        ''' </summary>
        Public Function quoteAsync(ByVal quoteRequest As RSAvant2.quoteRequest) As System.Threading.Tasks.Task(Of RSAvant2.quoteResponse1)
            Dim inValue As RSAvant2.quoteRequest1 = New RSAvant2.quoteRequest1()
            inValue.quoteRequest = quoteRequest
            ' The task is handed back without any continuation, so no code in this class runs when
            ' it completes.
            Return CType(Me,RSAvant2.AvantIntegration2_72).quoteAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Direct use of this member gives the caller the reply wrapper, searchContractsResponse1,
        ''' instead of its body.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_searchContracts(ByVal request As RSAvant2.searchContractsRequest1) As RSAvant2.searchContractsResponse1 Implements RSAvant2.AvantIntegration2_72.searchContracts
            ' On a client that is closed or aborted this throws rather than sending, and a new
            ' client instance is then needed.
            Return MyBase.Channel.searchContracts(request)
        End Function
        
        ''' <summary>
        ''' One request per call; nothing is remembered on this side between searches.
        ''' </summary>
        Public Function searchContracts(ByVal searchContractsRequest As RSAvant2.searchContractsRequest) As RSAvant2.searchContractsResponse
            Dim inValue As RSAvant2.searchContractsRequest1 = New RSAvant2.searchContractsRequest1()
            ' Assigned as given, with no check for Nothing.
            inValue.searchContractsRequest = searchContractsRequest
            ' The interface call binds to the wrapper-typed member, so it can never loop back into
            ' this method.
            Dim retVal As RSAvant2.searchContractsResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).searchContracts(inValue)
            ' Returns Nothing if the service's reply has no body member set.
            Return retVal.searchContractsResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_searchContractsAsync(ByVal request As RSAvant2.searchContractsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.searchContractsResponse1) Implements RSAvant2.AvantIntegration2_72.searchContractsAsync
            ' Uses the same channel as every other call on this instance, so a fault raised by any
            ' of them makes this fail too.
            Return MyBase.Channel.searchContractsAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with searchContractsResponse1; the body is its searchContractsResponse member.
        ''' </summary>
        Public Function searchContractsAsync(ByVal searchContractsRequest As RSAvant2.searchContractsRequest) As System.Threading.Tasks.Task(Of RSAvant2.searchContractsResponse1)
            Dim inValue As RSAvant2.searchContractsRequest1 = New RSAvant2.searchContractsRequest1()
            inValue.searchContractsRequest = searchContractsRequest
            ' The caller must observe this task; otherwise a failure it carries is lost.
            Return CType(Me,RSAvant2.AvantIntegration2_72).searchContractsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements the contract's replyToIssuancePriceChange, and direct callers get the reply
        ''' wrapper back.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_replyToIssuancePriceChange(ByVal request As RSAvant2.replyToIssuancePriceChangeRequest1) As RSAvant2.replyToIssuancePriceChangeResponse1 Implements RSAvant2.AvantIntegration2_72.replyToIssuancePriceChange
            ' Blocks until the reply arrives or the operation timeout expires. A timeout does not
            ' show whether the service had already processed the request.
            Return MyBase.Channel.replyToIssuancePriceChange(request)
        End Function
        
        ''' <summary>
        ''' The reply travels only as this call's return value. If the call throws, no answer is
        ''' recorded by this client.
        ''' </summary>
        Public Function replyToIssuancePriceChange(ByVal replyToIssuancePriceChangeRequest As RSAvant2.replyToIssuancePriceChangeRequest) As RSAvant2.replyToIssuancePriceChangeResponse
            ' A new wrapper is built for each call, and nothing about earlier calls is kept.
            Dim inValue As RSAvant2.replyToIssuancePriceChangeRequest1 = New RSAvant2.replyToIssuancePriceChangeRequest1()
            ' The caller's object is wrapped as it is.
            inValue.replyToIssuancePriceChangeRequest = replyToIssuancePriceChangeRequest
            ' Any channel failure throws straight out of this line, so the return below runs only
            ' on success.
            Dim retVal As RSAvant2.replyToIssuancePriceChangeResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).replyToIssuancePriceChange(inValue)
            ' A reply without a body member yields Nothing.
            Return retVal.replyToIssuancePriceChangeResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_replyToIssuancePriceChangeAsync(ByVal request As RSAvant2.replyToIssuancePriceChangeRequest1) As System.Threading.Tasks.Task(Of RSAvant2.replyToIssuancePriceChangeResponse1) Implements RSAvant2.AvantIntegration2_72.replyToIssuancePriceChangeAsync
            ' The task returned here carries the full reply wrapper.
            Return MyBase.Channel.replyToIssuancePriceChangeAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with replyToIssuancePriceChangeResponse1; read
        ''' replyToIssuancePriceChangeResponse from it.
        ''' </summary>
        Public Function replyToIssuancePriceChangeAsync(ByVal replyToIssuancePriceChangeRequest As RSAvant2.replyToIssuancePriceChangeRequest) As System.Threading.Tasks.Task(Of RSAvant2.replyToIssuancePriceChangeResponse1)
            Dim inValue As RSAvant2.replyToIssuancePriceChangeRequest1 = New RSAvant2.replyToIssuancePriceChangeRequest1()
            inValue.replyToIssuancePriceChangeRequest = replyToIssuancePriceChangeRequest
            ' Returned without Await, so whether and when the reply is read is left to the caller.
            Return CType(Me,RSAvant2.AvantIntegration2_72).replyToIssuancePriceChangeAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Hidden only from the editor; it stays Public and can be called by its prefixed name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getBrandsFilter(ByVal request As RSAvant2.getBrandsFilterRequest1) As RSAvant2.getBrandsFilterResponse1 Implements RSAvant2.AvantIntegration2_72.getBrandsFilter
            ' The first operation on a new client opens it, so failures to open surface here.
            Return MyBase.Channel.getBrandsFilter(request)
        End Function
        
        ''' <summary>
        ''' This call holds the caller's thread for the whole round trip.
        ''' </summary>
        Public Function getBrandsFilter(ByVal getBrandsFilterRequest As RSAvant2.getBrandsFilterRequest) As RSAvant2.getBrandsFilterResponse
            Dim inValue As RSAvant2.getBrandsFilterRequest1 = New RSAvant2.getBrandsFilterRequest1()
            ' Any value is accepted here, Nothing included.
            inValue.getBrandsFilterRequest = getBrandsFilterRequest
            ' The cast to the contract interface always succeeds and picks the wrapper-typed
            ' member.
            Dim retVal As RSAvant2.getBrandsFilterResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getBrandsFilter(inValue)
            ' Nothing is returned when the reply body is empty.
            Return retVal.getBrandsFilterResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getBrandsFilterAsync(ByVal request As RSAvant2.getBrandsFilterRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getBrandsFilterResponse1) Implements RSAvant2.AvantIntegration2_72.getBrandsFilterAsync
            ' The channel's task is returned as it is, so its exceptions are the channel's own
            ' types.
            Return MyBase.Channel.getBrandsFilterAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getBrandsFilterResponse1; the body is its getBrandsFilterResponse member.
        ''' </summary>
        Public Function getBrandsFilterAsync(ByVal getBrandsFilterRequest As RSAvant2.getBrandsFilterRequest) As System.Threading.Tasks.Task(Of RSAvant2.getBrandsFilterResponse1)
            Dim inValue As RSAvant2.getBrandsFilterRequest1 = New RSAvant2.getBrandsFilterRequest1()
            inValue.getBrandsFilterRequest = getBrandsFilterRequest
            ' No Await here, so no continuation is created and no context is captured inside this
            ' method.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getBrandsFilterAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Direct calls bypass the body-typed public issue and return issueResponse1.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_issue(ByVal request As RSAvant2.issueRequest1) As RSAvant2.issueResponse1 Implements RSAvant2.AvantIntegration2_72.issue
            ' Sends once per call. No retry, deduplication or extra identifying data is added on
            ' this side.
            Return MyBase.Channel.issue(request)
        End Function
        
        ''' <summary>
        ''' This wrapper never retries. A timeout here says nothing about whether the service
        ''' already acted on the request, so calling again sends a second, separate request.
        ''' </summary>
        Public Function issue(ByVal issueRequest As RSAvant2.issueRequest) As RSAvant2.issueResponse
            ' A fresh wrapper is built per call, so a second issue call sends a new, independent
            ' message.
            Dim inValue As RSAvant2.issueRequest1 = New RSAvant2.issueRequest1()
            ' The caller's object is wrapped without any check.
            inValue.issueRequest = issueRequest
            ' If this throws, nothing in this class records whether the request reached the
            ' service.
            Dim retVal As RSAvant2.issueResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).issue(inValue)
            ' Only the body is handed back, and an empty body gives Nothing.
            Return retVal.issueResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_issueAsync(ByVal request As RSAvant2.issueRequest1) As System.Threading.Tasks.Task(Of RSAvant2.issueResponse1) Implements RSAvant2.AvantIntegration2_72.issueAsync
            ' The channel's task is returned unchanged, so a faulted task is the only failure
            ' signal on this path.
            Return MyBase.Channel.issueAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with issueResponse1; read issueResponse after awaiting. A faulted task leaves
        ''' the far-side outcome just as unknown as a synchronous timeout does.
        ''' </summary>
        Public Function issueAsync(ByVal issueRequest As RSAvant2.issueRequest) As System.Threading.Tasks.Task(Of RSAvant2.issueResponse1)
            Dim inValue As RSAvant2.issueRequest1 = New RSAvant2.issueRequest1()
            inValue.issueRequest = issueRequest
            ' The request is started by this call whether or not the task is ever awaited.
            Return CType(Me,RSAvant2.AvantIntegration2_72).issueAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements the contract's createContract, and a direct caller gets
        ''' createContractResponse1 back.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_createContract(ByVal request As RSAvant2.createContractRequest1) As RSAvant2.createContractResponse1 Implements RSAvant2.AvantIntegration2_72.createContract
            ' The calling thread waits here, and exceptions from the channel pass through
            ' untouched.
            Return MyBase.Channel.createContract(request)
        End Function
        
        ''' <summary>
        ''' No retry happens here. After a timeout or a communication failure, the state on the
        ''' service side is unknown from this call alone.
        ''' </summary>
        Public Function createContract(ByVal createContractRequest As RSAvant2.createContractRequest) As RSAvant2.createContractResponse
            ' Each call is a separate message, and nothing here detects a repeat of an earlier
            ' one.
            Dim inValue As RSAvant2.createContractRequest1 = New RSAvant2.createContractRequest1()
            ' Attached without validation, so only the service can reject bad input.
            inValue.createContractRequest = createContractRequest
            ' If this throws, retVal stays unset and nothing is returned.
            Dim retVal As RSAvant2.createContractResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).createContract(inValue)
            ' A reply with no body yields Nothing.
            Return retVal.createContractResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_createContractAsync(ByVal request As RSAvant2.createContractRequest1) As System.Threading.Tasks.Task(Of RSAvant2.createContractResponse1) Implements RSAvant2.AvantIntegration2_72.createContractAsync
            ' Returns the channel's task directly; this member adds no handling of its own.
            Return MyBase.Channel.createContractAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with createContractResponse1; the body is its createContractResponse member,
        ''' and there is no retry.
        ''' </summary>
        Public Function createContractAsync(ByVal createContractRequest As RSAvant2.createContractRequest) As System.Threading.Tasks.Task(Of RSAvant2.createContractResponse1)
            Dim inValue As RSAvant2.createContractRequest1 = New RSAvant2.createContractRequest1()
            inValue.createContractRequest = createContractRequest
            ' The send begins with this call, so dropping the task does not stop the request.
            Return CType(Me,RSAvant2.AvantIntegration2_72).createContractAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The public carQuote reaches the channel only through this hidden, wrapper-typed
        ''' implementation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_carQuote(ByVal request As RSAvant2.carQuoteRequest1) As RSAvant2.carQuoteResponse1 Implements RSAvant2.AvantIntegration2_72.carQuote
            ' Blocks until the reply, a fault, or the end of the operation timeout.
            Return MyBase.Channel.carQuote(request)
        End Function
        
        ''' <summary>
        ''' No overload of carQuote takes extra options such as a timeout; only the body is
        ''' accepted.
        ''' </summary>
        Public Function carQuote(ByVal carQuoteRequest As RSAvant2.carQuoteRequest) As RSAvant2.carQuoteResponse
            Dim inValue As RSAvant2.carQuoteRequest1 = New RSAvant2.carQuoteRequest1()
            ' A Nothing argument is accepted and sent inside the wrapper.
            inValue.carQuoteRequest = carQuoteRequest
            ' Dispatches through the interface to the Implements member above. That member takes a
            ' different parameter type, so the call cannot come back here.
            Dim retVal As RSAvant2.carQuoteResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).carQuote(inValue)
            ' Returns the body, or Nothing if the reply had none.
            Return retVal.carQuoteResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_carQuoteAsync(ByVal request As RSAvant2.carQuoteRequest1) As System.Threading.Tasks.Task(Of RSAvant2.carQuoteResponse1) Implements RSAvant2.AvantIntegration2_72.carQuoteAsync
            ' Uses the same single channel as every other call on this client.
            Return MyBase.Channel.carQuoteAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with carQuoteResponse1, not with the bare carQuoteResponse.
        ''' </summary>
        Public Function carQuoteAsync(ByVal carQuoteRequest As RSAvant2.carQuoteRequest) As System.Threading.Tasks.Task(Of RSAvant2.carQuoteResponse1)
            Dim inValue As RSAvant2.carQuoteRequest1 = New RSAvant2.carQuoteRequest1()
            inValue.carQuoteRequest = carQuoteRequest
            ' Not awaited here, so the caller's own Await decides the context in which its code
            ' resumes.
            Return CType(Me,RSAvant2.AvantIntegration2_72).carQuoteAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Wrapper-typed implementation of getBrands, through which every synchronous call from the
        ''' public getBrands below passes.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getBrands(ByVal request As RSAvant2.getBrandsRequest1) As RSAvant2.getBrandsResponse1 Implements RSAvant2.AvantIntegration2_72.getBrands
            ' The thread waits here for the reply, and a SOAP fault comes out as a FaultException.
            Return MyBase.Channel.getBrands(request)
        End Function
        
        ''' <summary>
        ''' Takes a plain body and returns a plain body; the wrapper types never leave this method.
        ''' </summary>
        Public Function getBrands(ByVal getBrandsRequest As RSAvant2.getBrandsRequest) As RSAvant2.getBrandsResponse
            Dim inValue As RSAvant2.getBrandsRequest1 = New RSAvant2.getBrandsRequest1()
            inValue.getBrandsRequest = getBrandsRequest
            ' The widening cast always succeeds; its only effect is to select the wrapper-typed
            ' getBrands.
            Dim retVal As RSAvant2.getBrandsResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getBrands(inValue)
            ' Returns Nothing when the reply carries no getBrandsResponse.
            Return retVal.getBrandsResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getBrandsAsync(ByVal request As RSAvant2.getBrandsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getBrandsResponse1) Implements RSAvant2.AvantIntegration2_72.getBrandsAsync
            ' The channel's task is handed unchanged to the public async wrapper.
            Return MyBase.Channel.getBrandsAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getBrandsResponse1; read getBrandsResponse from it.
        ''' </summary>
        Public Function getBrandsAsync(ByVal getBrandsRequest As RSAvant2.getBrandsRequest) As System.Threading.Tasks.Task(Of RSAvant2.getBrandsResponse1)
            Dim inValue As RSAvant2.getBrandsRequest1 = New RSAvant2.getBrandsRequest1()
            inValue.getBrandsRequest = getBrandsRequest
            ' The request starts whether or not the caller awaits the task.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getBrandsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Can be called directly with getProductsRequest1 by callers that want the reply wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getProducts(ByVal request As RSAvant2.getProductsRequest1) As RSAvant2.getProductsResponse1 Implements RSAvant2.AvantIntegration2_72.getProducts
            ' The first use of a new client opens it here, and later uses reuse the open channel.
            Return MyBase.Channel.getProducts(request)
        End Function
        
        ''' <summary>
        ''' Each call makes one request and gets one reply, with nothing cached between calls.
        ''' </summary>
        Public Function getProducts(ByVal getProductsRequest As RSAvant2.getProductsRequest) As RSAvant2.getProductsResponse
            Dim inValue As RSAvant2.getProductsRequest1 = New RSAvant2.getProductsRequest1()
            ' Attached as given, so a Nothing request is not rejected here.
            inValue.getProductsRequest = getProductsRequest
            Dim retVal As RSAvant2.getProductsResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getProducts(inValue)
            ' Returns only the body, which is Nothing when the reply had no body member.
            Return retVal.getProductsResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getProductsAsync(ByVal request As RSAvant2.getProductsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getProductsResponse1) Implements RSAvant2.AvantIntegration2_72.getProductsAsync
            ' Shares the instance's channel with the blocking getProducts.
            Return MyBase.Channel.getProductsAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getProductsResponse1; the body is its getProductsResponse member.
        ''' </summary>
        Public Function getProductsAsync(ByVal getProductsRequest As RSAvant2.getProductsRequest) As System.Threading.Tasks.Task(Of RSAvant2.getProductsResponse1)
            Dim inValue As RSAvant2.getProductsRequest1 = New RSAvant2.getProductsRequest1()
            inValue.getProductsRequest = getProductsRequest
            ' An exception thrown before a task exists escapes from this call directly.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getProductsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' When called directly, returns getPolicyDocumentResponse1 whole.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getPolicyDocument(ByVal request As RSAvant2.getPolicyDocumentRequest1) As RSAvant2.getPolicyDocumentResponse1 Implements RSAvant2.AvantIntegration2_72.getPolicyDocument
            ' Holds the calling thread until the full reply has been read or the operation timeout
            ' ends the wait.
            Return MyBase.Channel.getPolicyDocument(request)
        End Function
        
        ''' <summary>
        ''' A document reply larger than the binding's receive size limit fails with a communication
        ''' error before any of it reaches the caller. That limit is set on the binding, not here.
        ''' </summary>
        Public Function getPolicyDocument(ByVal getPolicyDocumentRequest As RSAvant2.getPolicyDocumentRequest) As RSAvant2.getPolicyDocumentResponse
            ' A new wrapper is built for each call.
            Dim inValue As RSAvant2.getPolicyDocumentRequest1 = New RSAvant2.getPolicyDocumentRequest1()
            inValue.getPolicyDocumentRequest = getPolicyDocumentRequest
            ' Any failure, including a breach of a size limit, throws here and skips the return.
            Dim retVal As RSAvant2.getPolicyDocumentResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getPolicyDocument(inValue)
            ' Returns the body, or Nothing if the reply had none.
            Return retVal.getPolicyDocumentResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getPolicyDocumentAsync(ByVal request As RSAvant2.getPolicyDocumentRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getPolicyDocumentResponse1) Implements RSAvant2.AvantIntegration2_72.getPolicyDocumentAsync
            ' When the channel's task completes, its result is the reply wrapper.
            Return MyBase.Channel.getPolicyDocumentAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getPolicyDocumentResponse1; read getPolicyDocumentResponse after
        ''' awaiting. The binding's size limit applies.
        ''' </summary>
        Public Function getPolicyDocumentAsync(ByVal getPolicyDocumentRequest As RSAvant2.getPolicyDocumentRequest) As System.Threading.Tasks.Task(Of RSAvant2.getPolicyDocumentResponse1)
            Dim inValue As RSAvant2.getPolicyDocumentRequest1 = New RSAvant2.getPolicyDocumentRequest1()
            inValue.getPolicyDocumentRequest = getPolicyDocumentRequest
            ' Returned without Await, so the caller decides when the reply is awaited.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getPolicyDocumentAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements the contract's getPriceCompanyData. Calling it directly, past the public
        ''' wrapper, returns the reply wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getPriceCompanyData(ByVal request As RSAvant2.getPriceCompanyDataRequest1) As RSAvant2.getPriceCompanyDataResponse1 Implements RSAvant2.AvantIntegration2_72.getPriceCompanyData
            ' Exceptions pass through unchanged, and nothing here retries the call.
            Return MyBase.Channel.getPriceCompanyData(request)
        End Function
        
        ''' <summary>
        ''' Blocks for one round trip per call.
        ''' </summary>
        Public Function getPriceCompanyData(ByVal getPriceCompanyDataRequest As RSAvant2.getPriceCompanyDataRequest) As RSAvant2.getPriceCompanyDataResponse
            Dim inValue As RSAvant2.getPriceCompanyDataRequest1 = New RSAvant2.getPriceCompanyDataRequest1()
            ' No validation takes place before wrapping.
            inValue.getPriceCompanyDataRequest = getPriceCompanyDataRequest
            Dim retVal As RSAvant2.getPriceCompanyDataResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getPriceCompanyData(inValue)
            ' Nothing is returned if the reply had no body.
            Return retVal.getPriceCompanyDataResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getPriceCompanyDataAsync(ByVal request As RSAvant2.getPriceCompanyDataRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getPriceCompanyDataResponse1) Implements RSAvant2.AvantIntegration2_72.getPriceCompanyDataAsync
            ' Uses the shared channel, so an earlier fault on this client makes this fail too.
            Return MyBase.Channel.getPriceCompanyDataAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getPriceCompanyDataResponse1; the body is its getPriceCompanyDataResponse
        ''' member.
        ''' </summary>
        Public Function getPriceCompanyDataAsync(ByVal getPriceCompanyDataRequest As RSAvant2.getPriceCompanyDataRequest) As System.Threading.Tasks.Task(Of RSAvant2.getPriceCompanyDataResponse1)
            Dim inValue As RSAvant2.getPriceCompanyDataRequest1 = New RSAvant2.getPriceCompanyDataRequest1()
            inValue.getPriceCompanyDataRequest = getPriceCompanyDataRequest
            ' Returned as it is, and the call cannot be cancelled through this method.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getPriceCompanyDataAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Hidden Implements member into which the public getVehicleAccessoriesByVersionId passes
        ''' every call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getVehicleAccessoriesByVersionId(ByVal request As RSAvant2.getVehicleAccessoriesByVersionIdRequest1) As RSAvant2.getVehicleAccessoriesByVersionIdResponse1 Implements RSAvant2.AvantIntegration2_72.getVehicleAccessoriesByVersionId
            ' Waits for the reply on the calling thread.
            Return MyBase.Channel.getVehicleAccessoriesByVersionId(request)
        End Function
        
        ''' <summary>
        ''' Takes the body type, and the wrapper stays internal to the call.
        ''' </summary>
        Public Function getVehicleAccessoriesByVersionId(ByVal getVehicleAccessoriesByVersionIdRequest As RSAvant2.getVehicleAccessoriesByVersionIdRequest) As RSAvant2.getVehicleAccessoriesByVersionIdResponse
            Dim inValue As RSAvant2.getVehicleAccessoriesByVersionIdRequest1 = New RSAvant2.getVehicleAccessoriesByVersionIdRequest1()
            inValue.getVehicleAccessoriesByVersionIdRequest = getVehicleAccessoriesByVersionIdRequest
            ' The cast to the interface never fails and picks the wrapper-typed member.
            Dim retVal As RSAvant2.getVehicleAccessoriesByVersionIdResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getVehicleAccessoriesByVersionId(inValue)
            ' Returns only the body, or Nothing if the reply had none.
            Return retVal.getVehicleAccessoriesByVersionIdResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getVehicleAccessoriesByVersionIdAsync(ByVal request As RSAvant2.getVehicleAccessoriesByVersionIdRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getVehicleAccessoriesByVersionIdResponse1) Implements RSAvant2.AvantIntegration2_72.getVehicleAccessoriesByVersionIdAsync
            ' Returns the channel's task without observing it.
            Return MyBase.Channel.getVehicleAccessoriesByVersionIdAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getVehicleAccessoriesByVersionIdResponse1; read
        ''' getVehicleAccessoriesByVersionIdResponse from it.
        ''' </summary>
        Public Function getVehicleAccessoriesByVersionIdAsync(ByVal getVehicleAccessoriesByVersionIdRequest As RSAvant2.getVehicleAccessoriesByVersionIdRequest) As System.Threading.Tasks.Task(Of RSAvant2.getVehicleAccessoriesByVersionIdResponse1)
            Dim inValue As RSAvant2.getVehicleAccessoriesByVersionIdRequest1 = New RSAvant2.getVehicleAccessoriesByVersionIdRequest1()
            inValue.getVehicleAccessoriesByVersionIdRequest = getVehicleAccessoriesByVersionIdRequest
            ' Several of these calls may be in flight at once on this one channel.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getVehicleAccessoriesByVersionIdAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Direct callers pass searchQuotationsRequest1 and get back searchQuotationsResponse1.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_searchQuotations(ByVal request As RSAvant2.searchQuotationsRequest1) As RSAvant2.searchQuotationsResponse1 Implements RSAvant2.AvantIntegration2_72.searchQuotations
            ' Fault, timeout and communication exceptions pass out of this line unchanged.
            Return MyBase.Channel.searchQuotations(request)
        End Function
        
        ''' <summary>
        ''' One round trip per call, with nothing remembered between searches.
        ''' </summary>
        Public Function searchQuotations(ByVal searchQuotationsRequest As RSAvant2.searchQuotationsRequest) As RSAvant2.searchQuotationsResponse
            Dim inValue As RSAvant2.searchQuotationsRequest1 = New RSAvant2.searchQuotationsRequest1()
            ' Attached without any checks.
            inValue.searchQuotationsRequest = searchQuotationsRequest
            Dim retVal As RSAvant2.searchQuotationsResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).searchQuotations(inValue)
            ' Returns Nothing when the reply body is empty.
            Return retVal.searchQuotationsResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_searchQuotationsAsync(ByVal request As RSAvant2.searchQuotationsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.searchQuotationsResponse1) Implements RSAvant2.AvantIntegration2_72.searchQuotationsAsync
            ' Uses the same channel as the blocking searchQuotations.
            Return MyBase.Channel.searchQuotationsAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with searchQuotationsResponse1, not with the bare searchQuotationsResponse.
        ''' </summary>
        Public Function searchQuotationsAsync(ByVal searchQuotationsRequest As RSAvant2.searchQuotationsRequest) As System.Threading.Tasks.Task(Of RSAvant2.searchQuotationsResponse1)
            Dim inValue As RSAvant2.searchQuotationsRequest1 = New RSAvant2.searchQuotationsRequest1()
            inValue.searchQuotationsRequest = searchQuotationsRequest
            ' No Await, so no context is captured inside this method.
            Return CType(Me,RSAvant2.AvantIntegration2_72).searchQuotationsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Hidden from the editor but Public, so it can be called by its prefixed name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getPersonDescriptors(ByVal request As RSAvant2.getPersonDescriptorsRequest1) As RSAvant2.getPersonDescriptorsResponse1 Implements RSAvant2.AvantIntegration2_72.getPersonDescriptors
            ' If the client is still in the Created state, this call opens it first.
            Return MyBase.Channel.getPersonDescriptors(request)
        End Function
        
        ''' <summary>
        ''' The caller's thread is held for the whole round trip.
        ''' </summary>
        Public Function getPersonDescriptors(ByVal getPersonDescriptorsRequest As RSAvant2.getPersonDescriptorsRequest) As RSAvant2.getPersonDescriptorsResponse
            Dim inValue As RSAvant2.getPersonDescriptorsRequest1 = New RSAvant2.getPersonDescriptorsRequest1()
            ' The caller's object goes into the wrapper as given.
            inValue.getPersonDescriptorsRequest = getPersonDescriptorsRequest
            Dim retVal As RSAvant2.getPersonDescriptorsResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getPersonDescriptors(inValue)
            ' Returns the body, or Nothing if it is absent.
            Return retVal.getPersonDescriptorsResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getPersonDescriptorsAsync(ByVal request As RSAvant2.getPersonDescriptorsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getPersonDescriptorsResponse1) Implements RSAvant2.AvantIntegration2_72.getPersonDescriptorsAsync
            ' The channel's task is handed back unchanged.
            Return MyBase.Channel.getPersonDescriptorsAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getPersonDescriptorsResponse1; the body is its
        ''' getPersonDescriptorsResponse member.
        ''' </summary>
        Public Function getPersonDescriptorsAsync(ByVal getPersonDescriptorsRequest As RSAvant2.getPersonDescriptorsRequest) As System.Threading.Tasks.Task(Of RSAvant2.getPersonDescriptorsResponse1)
            Dim inValue As RSAvant2.getPersonDescriptorsRequest1 = New RSAvant2.getPersonDescriptorsRequest1()
            inValue.getPersonDescriptorsRequest = getPersonDescriptorsRequest
            ' The request is already under way once this returns, whether or not the task is
            ' awaited.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getPersonDescriptorsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements getProductAndCompanyList and returns the reply wrapper to direct callers.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getProductAndCompanyList(ByVal request As RSAvant2.getProductAndCompanyListRequest1) As RSAvant2.getProductAndCompanyListResponse1 Implements RSAvant2.AvantIntegration2_72.getProductAndCompanyList
            ' Blocks until the reply, a fault, or the end of the operation timeout.
            Return MyBase.Channel.getProductAndCompanyList(request)
        End Function
        
        ''' <summary>
        ''' This body-typed entry point uses the same channel as every other operation.
        ''' </summary>
        Public Function getProductAndCompanyList(ByVal getProductAndCompanyListRequest As RSAvant2.getProductAndCompanyListRequest) As RSAvant2.getProductAndCompanyListResponse
            Dim inValue As RSAvant2.getProductAndCompanyListRequest1 = New RSAvant2.getProductAndCompanyListRequest1()
            ' No validation takes place before wrapping.
            inValue.getProductAndCompanyListRequest = getProductAndCompanyListRequest
            Dim retVal As RSAvant2.getProductAndCompanyListResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getProductAndCompanyList(inValue)
            ' Returns Nothing when the reply carries no body.
            Return retVal.getProductAndCompanyListResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getProductAndCompanyListAsync(ByVal request As RSAvant2.getProductAndCompanyListRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getProductAndCompanyListResponse1) Implements RSAvant2.AvantIntegration2_72.getProductAndCompanyListAsync
            ' Shares the client's channel, so an earlier fault makes this fail too.
            Return MyBase.Channel.getProductAndCompanyListAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getProductAndCompanyListResponse1; read getProductAndCompanyListResponse
        ''' after awaiting.
        ''' </summary>
        Public Function getProductAndCompanyListAsync(ByVal getProductAndCompanyListRequest As RSAvant2.getProductAndCompanyListRequest) As System.Threading.Tasks.Task(Of RSAvant2.getProductAndCompanyListResponse1)
            Dim inValue As RSAvant2.getProductAndCompanyListRequest1 = New RSAvant2.getProductAndCompanyListRequest1()
            inValue.getProductAndCompanyListRequest = getProductAndCompanyListRequest
            ' Observing this task is left entirely to the caller.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getProductAndCompanyListAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Wrapper-typed implementation, reached by the public getProductList through the contract
        ''' interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getProductList(ByVal request As RSAvant2.getProductListRequest1) As RSAvant2.getProductListResponse1 Implements RSAvant2.AvantIntegration2_72.getProductList
            ' Exceptions from the channel leave this line unchanged.
            Return MyBase.Channel.getProductList(request)
        End Function
        
        ''' <summary>
        ''' Sends one request per call.
        ''' </summary>
        Public Function getProductList(ByVal getProductListRequest As RSAvant2.getProductListRequest) As RSAvant2.getProductListResponse
            Dim inValue As RSAvant2.getProductListRequest1 = New RSAvant2.getProductListRequest1()
            inValue.getProductListRequest = getProductListRequest
            ' The widening cast cannot fail; it selects the wrapper-typed member.
            Dim retVal As RSAvant2.getProductListResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getProductList(inValue)
            ' Returns Nothing when the body is missing from the reply.
            Return retVal.getProductListResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getProductListAsync(ByVal request As RSAvant2.getProductListRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getProductListResponse1) Implements RSAvant2.AvantIntegration2_72.getProductListAsync
            ' The task from the channel is returned as it is.
            Return MyBase.Channel.getProductListAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getProductListResponse1; the body is its getProductListResponse member.
        ''' </summary>
        Public Function getProductListAsync(ByVal getProductListRequest As RSAvant2.getProductListRequest) As System.Threading.Tasks.Task(Of RSAvant2.getProductListResponse1)
            Dim inValue As RSAvant2.getProductListRequest1 = New RSAvant2.getProductListRequest1()
            inValue.getProductListRequest = getProductListRequest
            ' An exception thrown synchronously by the interface call escapes from this method
            ' directly.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getProductListAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Can be called directly with the wrapper, in which case it returns the reply wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getTownsFromPostalCode(ByVal request As RSAvant2.getTownsFromPostalCodeRequest1) As RSAvant2.getTownsFromPostalCodeResponse1 Implements RSAvant2.AvantIntegration2_72.getTownsFromPostalCode
            ' The calling thread waits here, and a client that has not yet been opened is opened
            ' first.
            Return MyBase.Channel.getTownsFromPostalCode(request)
        End Function
        
        ''' <summary>
        ''' Every call goes to the service, because nothing is cached here.
        ''' </summary>
        Public Function getTownsFromPostalCode(ByVal getTownsFromPostalCodeRequest As RSAvant2.getTownsFromPostalCodeRequest) As RSAvant2.getTownsFromPostalCodeResponse
            Dim inValue As RSAvant2.getTownsFromPostalCodeRequest1 = New RSAvant2.getTownsFromPostalCodeRequest1()
            ' A Nothing request is not rejected before sending.
            inValue.getTownsFromPostalCodeRequest = getTownsFromPostalCodeRequest
            Dim retVal As RSAvant2.getTownsFromPostalCodeResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getTownsFromPostalCode(inValue)
            ' Returns the body, or Nothing if the reply had none.
            Return retVal.getTownsFromPostalCodeResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getTownsFromPostalCodeAsync(ByVal request As RSAvant2.getTownsFromPostalCodeRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getTownsFromPostalCodeResponse1) Implements RSAvant2.AvantIntegration2_72.getTownsFromPostalCodeAsync
            ' The task runs over the channel that this client shares across all its operations.
            Return MyBase.Channel.getTownsFromPostalCodeAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getTownsFromPostalCodeResponse1; read getTownsFromPostalCodeResponse from
        ''' it.
        ''' </summary>
        Public Function getTownsFromPostalCodeAsync(ByVal getTownsFromPostalCodeRequest As RSAvant2.getTownsFromPostalCodeRequest) As System.Threading.Tasks.Task(Of RSAvant2.getTownsFromPostalCodeResponse1)
            Dim inValue As RSAvant2.getTownsFromPostalCodeRequest1 = New RSAvant2.getTownsFromPostalCodeRequest1()
            inValue.getTownsFromPostalCodeRequest = getTownsFromPostalCodeRequest
            ' Returned without Await.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getTownsFromPostalCodeAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Hidden Implements member for getSignedContract, and the only synchronous route from this
        ''' class to the channel for it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getSignedContract(ByVal request As RSAvant2.getSignedContractRequest1) As RSAvant2.getSignedContractResponse1 Implements RSAvant2.AvantIntegration2_72.getSignedContract
            ' Holds the thread until the reply has been fully received or the wait times out.
            Return MyBase.Channel.getSignedContract(request)
        End Function
        
        ''' <summary>
        ''' As with other large replies, the binding's receive size limit decides whether the signed
        ''' contract gets through. Exceeding it faults this client.
        ''' </summary>
        Public Function getSignedContract(ByVal getSignedContractRequest As RSAvant2.getSignedContractRequest) As RSAvant2.getSignedContractResponse
            ' A new wrapper is built for each call.
            Dim inValue As RSAvant2.getSignedContractRequest1 = New RSAvant2.getSignedContractRequest1()
            inValue.getSignedContractRequest = getSignedContractRequest
            ' Any failure throws here and skips the return.
            Dim retVal As RSAvant2.getSignedContractResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getSignedContract(inValue)
            ' Returns the body, or Nothing if it is absent.
            Return retVal.getSignedContractResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getSignedContractAsync(ByVal request As RSAvant2.getSignedContractRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getSignedContractResponse1) Implements RSAvant2.AvantIntegration2_72.getSignedContractAsync
            ' The channel's task is returned unchanged.
            Return MyBase.Channel.getSignedContractAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getSignedContractResponse1; the body is its getSignedContractResponse
        ''' member, subject to the binding's size limit.
        ''' </summary>
        Public Function getSignedContractAsync(ByVal getSignedContractRequest As RSAvant2.getSignedContractRequest) As System.Threading.Tasks.Task(Of RSAvant2.getSignedContractResponse1)
            Dim inValue As RSAvant2.getSignedContractRequest1 = New RSAvant2.getSignedContractRequest1()
            inValue.getSignedContractRequest = getSignedContractRequest
            ' The caller decides when to await, but the request has already started.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getSignedContractAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Direct calls return preissueResponse1 rather than its body.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_preissue(ByVal request As RSAvant2.preissueRequest1) As RSAvant2.preissueResponse1 Implements RSAvant2.AvantIntegration2_72.preissue
            ' Waits here on the calling thread, and exceptions pass straight through.
            Return MyBase.Channel.preissue(request)
        End Function
        
        ''' <summary>
        ''' No retry happens here. A failed call still leaves the client Faulted, so any further
        ''' call needs a new client instance.
        ''' </summary>
        Public Function preissue(ByVal preissueRequest As RSAvant2.preissueRequest) As RSAvant2.preissueResponse
            ' Each call builds a fresh wrapper, so a second call sends a second, independent
            ' message.
            Dim inValue As RSAvant2.preissueRequest1 = New RSAvant2.preissueRequest1()
            inValue.preissueRequest = preissueRequest
            ' Dispatches to the hidden member through the contract interface.
            Dim retVal As RSAvant2.preissueResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).preissue(inValue)
            ' Returns the body, or Nothing if the reply had none.
            Return retVal.preissueResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_preissueAsync(ByVal request As RSAvant2.preissueRequest1) As System.Threading.Tasks.Task(Of RSAvant2.preissueResponse1) Implements RSAvant2.AvantIntegration2_72.preissueAsync
            ' Uses the same channel as the blocking preissue.
            Return MyBase.Channel.preissueAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with preissueResponse1, not with the body that the synchronous preissue
        ''' returns.
        ''' </summary>
        Public Function preissueAsync(ByVal preissueRequest As RSAvant2.preissueRequest) As System.Threading.Tasks.Task(Of RSAvant2.preissueResponse1)
            Dim inValue As RSAvant2.preissueRequest1 = New RSAvant2.preissueRequest1()
            inValue.preissueRequest = preissueRequest
            ' Not awaited, so a faulted task is the only sign that the call failed.
            Return CType(Me,RSAvant2.AvantIntegration2_72).preissueAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements the contract's getInsuranceTypes; direct callers pass the wrapper and get the
        ''' reply wrapper back.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getInsuranceTypes(ByVal request As RSAvant2.getInsuranceTypesRequest1) As RSAvant2.getInsuranceTypesResponse1 Implements RSAvant2.AvantIntegration2_72.getInsuranceTypes
            ' Holds the calling thread until the reply, a fault, or the end of the operation
            ' timeout.
            Return MyBase.Channel.getInsuranceTypes(request)
        End Function
        
        ''' <summary>
        ''' One round trip per call, with nothing cached on this side.
        ''' </summary>
        Public Function getInsuranceTypes(ByVal getInsuranceTypesRequest As RSAvant2.getInsuranceTypesRequest) As RSAvant2.getInsuranceTypesResponse
            Dim inValue As RSAvant2.getInsuranceTypesRequest1 = New RSAvant2.getInsuranceTypesRequest1()
            ' Any value is accepted here, Nothing included.
            inValue.getInsuranceTypesRequest = getInsuranceTypesRequest
            Dim retVal As RSAvant2.getInsuranceTypesResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getInsuranceTypes(inValue)
            ' Returns Nothing when the reply carries no getInsuranceTypesResponse.
            Return retVal.getInsuranceTypesResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getInsuranceTypesAsync(ByVal request As RSAvant2.getInsuranceTypesRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getInsuranceTypesResponse1) Implements RSAvant2.AvantIntegration2_72.getInsuranceTypesAsync
            ' Shares the single channel, so an earlier fault makes this fail as well.
            Return MyBase.Channel.getInsuranceTypesAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getInsuranceTypesResponse1; read getInsuranceTypesResponse after
        ''' awaiting.
        ''' </summary>
        Public Function getInsuranceTypesAsync(ByVal getInsuranceTypesRequest As RSAvant2.getInsuranceTypesRequest) As System.Threading.Tasks.Task(Of RSAvant2.getInsuranceTypesResponse1)
            Dim inValue As RSAvant2.getInsuranceTypesRequest1 = New RSAvant2.getInsuranceTypesRequest1()
            inValue.getInsuranceTypesRequest = getInsuranceTypesRequest
            ' The task is returned as it is, without Await or cancellation support.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getInsuranceTypesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Hidden in editor listings but Public, and bound to the contract's getContractsState
        ''' through its Implements clause.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getContractsState(ByVal request As RSAvant2.getContractsStateRequest1) As RSAvant2.getContractsStateResponse1 Implements RSAvant2.AvantIntegration2_72.getContractsState
            ' Exceptions from the channel leave unchanged, and there is no retry.
            Return MyBase.Channel.getContractsState(request)
        End Function
        
        ''' <summary>
        ''' Each call sends a separate request and blocks until its reply arrives.
        ''' </summary>
        Public Function getContractsState(ByVal getContractsStateRequest As RSAvant2.getContractsStateRequest) As RSAvant2.getContractsStateResponse
            Dim inValue As RSAvant2.getContractsStateRequest1 = New RSAvant2.getContractsStateRequest1()
            ' Attached without any check.
            inValue.getContractsStateRequest = getContractsStateRequest
            ' The cast always succeeds and selects the wrapper-typed getContractsState.
            Dim retVal As RSAvant2.getContractsStateResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getContractsState(inValue)
            ' Returns the body, or Nothing if the reply had none.
            Return retVal.getContractsStateResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getContractsStateAsync(ByVal request As RSAvant2.getContractsStateRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getContractsStateResponse1) Implements RSAvant2.AvantIntegration2_72.getContractsStateAsync
            ' The channel's task is handed back without being observed here.
            Return MyBase.Channel.getContractsStateAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getContractsStateResponse1; the body is its getContractsStateResponse
        ''' member.
        ''' </summary>
        Public Function getContractsStateAsync(ByVal getContractsStateRequest As RSAvant2.getContractsStateRequest) As System.Threading.Tasks.Task(Of RSAvant2.getContractsStateResponse1)
            Dim inValue As RSAvant2.getContractsStateRequest1 = New RSAvant2.getContractsStateRequest1()
            inValue.getContractsStateRequest = getContractsStateRequest
            ' Not awaited, so the caller must observe the task to see any failure.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getContractsStateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Direct callers receive getProductCompanyTuningsDefaultValuesResponse1 rather than its
        ''' body.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getProductCompanyTuningsDefaultValues(ByVal request As RSAvant2.getProductCompanyTuningsDefaultValuesRequest1) As RSAvant2.getProductCompanyTuningsDefaultValuesResponse1 Implements RSAvant2.AvantIntegration2_72.getProductCompanyTuningsDefaultValues
            ' On a client still in the Created state, this first call opens it before sending.
            Return MyBase.Channel.getProductCompanyTuningsDefaultValues(request)
        End Function
        
        ''' <summary>
        ''' Blocks for the full round trip on the caller's thread.
        ''' </summary>
        Public Function getProductCompanyTuningsDefaultValues(ByVal getProductCompanyTuningsDefaultValuesRequest As RSAvant2.getProductCompanyTuningsDefaultValuesRequest) As RSAvant2.getProductCompanyTuningsDefaultValuesResponse
            Dim inValue As RSAvant2.getProductCompanyTuningsDefaultValuesRequest1 = New RSAvant2.getProductCompanyTuningsDefaultValuesRequest1()
            ' The caller's object is wrapped as given.
            inValue.getProductCompanyTuningsDefaultValuesRequest = getProductCompanyTuningsDefaultValuesRequest
            Dim retVal As RSAvant2.getProductCompanyTuningsDefaultValuesResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getProductCompanyTuningsDefaultValues(inValue)
            ' Returns Nothing when the reply body is empty.
            Return retVal.getProductCompanyTuningsDefaultValuesResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getProductCompanyTuningsDefaultValuesAsync(ByVal request As RSAvant2.getProductCompanyTuningsDefaultValuesRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getProductCompanyTuningsDefaultValuesResponse1) Implements RSAvant2.AvantIntegration2_72.getProductCompanyTuningsDefaultValuesAsync
            ' Runs over the same channel as the synchronous getProductCompanyTuningsDefaultValues.
            Return MyBase.Channel.getProductCompanyTuningsDefaultValuesAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getProductCompanyTuningsDefaultValuesResponse1; read
        ''' getProductCompanyTuningsDefaultValuesResponse from it.
        ''' </summary>
        Public Function getProductCompanyTuningsDefaultValuesAsync(ByVal getProductCompanyTuningsDefaultValuesRequest As RSAvant2.getProductCompanyTuningsDefaultValuesRequest) As System.Threading.Tasks.Task(Of RSAvant2.getProductCompanyTuningsDefaultValuesResponse1)
            Dim inValue As RSAvant2.getProductCompanyTuningsDefaultValuesRequest1 = New RSAvant2.getProductCompanyTuningsDefaultValuesRequest1()
            inValue.getProductCompanyTuningsDefaultValuesRequest = getProductCompanyTuningsDefaultValuesRequest
            ' Returned without Await, so no continuation runs in this class.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getProductCompanyTuningsDefaultValuesAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The only synchronous member that sends projectReport on the channel; the public
        ''' projectReport reaches it through the interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_projectReport(ByVal request As RSAvant2.projectReportRequest1) As RSAvant2.projectReportResponse1 Implements RSAvant2.AvantIntegration2_72.projectReport
            ' The calling thread waits here, and faults and timeouts pass out unchanged.
            Return MyBase.Channel.projectReport(request)
        End Function
        
        ''' <summary>
        ''' Each call is one request and one reply.
        ''' </summary>
        Public Function projectReport(ByVal projectReportRequest As RSAvant2.projectReportRequest) As RSAvant2.projectReportResponse
            Dim inValue As RSAvant2.projectReportRequest1 = New RSAvant2.projectReportRequest1()
            ' No validation takes place before wrapping.
            inValue.projectReportRequest = projectReportRequest
            ' Routing through the interface reaches the hidden member above, which has a different
            ' parameter type, so it cannot recurse here.
            Dim retVal As RSAvant2.projectReportResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).projectReport(inValue)
            ' Returns the body, or Nothing if the reply had none.
            Return retVal.projectReportResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_projectReportAsync(ByVal request As RSAvant2.projectReportRequest1) As System.Threading.Tasks.Task(Of RSAvant2.projectReportResponse1) Implements RSAvant2.AvantIntegration2_72.projectReportAsync
            ' The channel's task is returned unchanged.
            Return MyBase.Channel.projectReportAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with projectReportResponse1; the body is its projectReportResponse member.
        ''' </summary>
        Public Function projectReportAsync(ByVal projectReportRequest As RSAvant2.projectReportRequest) As System.Threading.Tasks.Task(Of RSAvant2.projectReportResponse1)
            Dim inValue As RSAvant2.projectReportRequest1 = New RSAvant2.projectReportRequest1()
            inValue.projectReportRequest = projectReportRequest
            ' The request starts with this call whether or not the task is awaited.
            Return CType(Me,RSAvant2.AvantIntegration2_72).projectReportAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Implements the contract's getModels; calling it directly returns getModelsResponse1
        ''' whole.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getModels(ByVal request As RSAvant2.getModelsRequest1) As RSAvant2.getModelsResponse1 Implements RSAvant2.AvantIntegration2_72.getModels
            ' Holds the calling thread until the reply arrives or the operation timeout runs out.
            Return MyBase.Channel.getModels(request)
        End Function
        
        ''' <summary>
        ''' One round trip per call, with nothing cached between calls.
        ''' </summary>
        Public Function getModels(ByVal getModelsRequest As RSAvant2.getModelsRequest) As RSAvant2.getModelsResponse
            Dim inValue As RSAvant2.getModelsRequest1 = New RSAvant2.getModelsRequest1()
            ' A Nothing request is sent inside the wrapper without complaint.
            inValue.getModelsRequest = getModelsRequest
            Dim retVal As RSAvant2.getModelsResponse1 = CType(Me,RSAvant2.AvantIntegration2_72).getModels(inValue)
            ' Returns Nothing when the reply carries no getModelsResponse.
            Return retVal.getModelsResponse
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RSAvant2_AvantIntegration2_72_getModelsAsync(ByVal request As RSAvant2.getModelsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getModelsResponse1) Implements RSAvant2.AvantIntegration2_72.getModelsAsync
            ' Shares this client's one channel with every other operation.
            Return MyBase.Channel.getModelsAsync(request)
        End Function
        
        ''' <summary>
        ''' Completes with getModelsResponse1, not with the bare getModelsResponse.
        ''' </summary>
        Public Function getModelsAsync(ByVal getModelsRequest As RSAvant2.getModelsRequest) As System.Threading.Tasks.Task(Of RSAvant2.getModelsResponse1)
            Dim inValue As RSAvant2.getModelsRequest1 = New RSAvant2.getModelsRequest1()
            inValue.getModelsRequest = getModelsRequest
            ' Returned without Await, so an exception thrown synchronously by the interface member
            ' escapes from this method directly.
            Return CType(Me,RSAvant2.AvantIntegration2_72).getModelsAsync(inValue)
        End Function
    End Class
End Namespace

' Declares the client-side WCF service contract for a SOAP service: each remote operation appears
' as a blocking method plus a Task-returning twin with the Async suffix, and WCF merges every such
' pair into one operation. A proxy created from the interface by ChannelFactory or a ClientBase
' subclass turns each call into one request message built from the single request object, and
' hands back the single response object read from the reply. The synchronous member of each pair
' carries the XmlSerializer format, the shared known-type list and, for three operations, a typed
' fault contract, while the twin carries only its operation attribute. No operation is marked as
' initiating, terminating or one-way, so the contract itself imposes no call order and every call
' expects a reply.
Namespace RSAvant2
    
    ''' <summary>
    ''' ConfigurationName is the key a proxy matches against the contract attribute of a client
    ''' endpoint in configuration, so the endpoint entry must name RSAvant2.AvantIntegration2_72
    ''' exactly; because the key is written out, renaming the interface or its namespace does not
    ''' change it. The Namespace value becomes the contract's XML namespace, so altering it changes
    ''' the qualified names the proxy uses wherever the message types do not fix their own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://www.codeoscopic.com/avant/2011/XMLSchema/2_72", ConfigurationName:="RSAvant2.AvantIntegration2_72")>  _
    Public Interface AvantIntegration2_72
        
        ''' <summary>
        ''' XmlSerializerFormat switches this operation from WCF's default DataContractSerializer to
        ''' XmlSerializer, and SupportFaults:=true sends fault details through XmlSerializer too; an
        ''' operation added without this attribute would fall back to the data-contract format and
        ''' serialize its messages differently. The four ServiceKnownType entries hand
        ''' VehicleAccessoriesResponse, ApiResponse, BreakdownItem and ApiRequest to the serializer
        ''' up front, so instances of them can travel where a less specific type is declared.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function exportPoliciesDataGroupBy(ByVal request As RSAvant2.exportPoliciesDataGroupByRequest1) As RSAvant2.exportPoliciesDataGroupByResponse1
        
        ''' <summary>
        ''' WCF pairs this Task-returning method with exportPoliciesDataGroupBy by the Async suffix
        ''' and the matching parameter, so both describe one operation; their Action and ReplyAction
        ''' values must agree or building the contract description throws InvalidOperationException,
        ''' and renaming only one of the pair splits them into separate operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function exportPoliciesDataGroupByAsync(ByVal request As RSAvant2.exportPoliciesDataGroupByRequest1) As System.Threading.Tasks.Task(Of RSAvant2.exportPoliciesDataGroupByResponse1)
        
        ''' <summary>
        ''' Its Action is the same empty value that exportPoliciesDataGroupBy and many later
        ''' operations send, so the action header alone cannot tell these requests apart; whatever
        ''' routes them has to look at the body, whose content comes from prepareQuoteRequest1.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function prepareQuote(ByVal request As RSAvant2.prepareQuoteRequest1) As RSAvant2.prepareQuoteResponse1
        
        ''' <summary>
        ''' The reply, or any fault or communication error, is delivered through the returned Task,
        ''' so callers should await it; awaiting yields the same prepareQuoteResponse1 that the
        ''' blocking prepareQuote returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function prepareQuoteAsync(ByVal request As RSAvant2.prepareQuoteRequest1) As System.Threading.Tasks.Task(Of RSAvant2.prepareQuoteResponse1)
        
        ''' <summary>
        ''' ReplyAction "*" makes the proxy accept the reply whatever action header it carries, so
        ''' the service may answer with any reply action without the call being rejected; every
        ''' operation in this contract uses that setting.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getCoversOffers(ByVal request As RSAvant2.getCoversOffersRequest1) As RSAvant2.getCoversOffersResponse1
        
        ''' <summary>
        ''' Unlike getCoversOffers, this does not hold the calling thread during the round trip;
        ''' both still end with a TimeoutException if no reply arrives within the binding's send
        ''' timeout.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getCoversOffersAsync(ByVal request As RSAvant2.getCoversOffersRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getCoversOffersResponse1)
        
        ''' <summary>
        ''' With no FaultContract declared, a SOAP fault returned for getModelsFilter reaches the
        ''' caller as a plain FaultException, without a typed detail object; such a fault leaves the
        ''' channel usable, whereas a CommunicationException faults it and the proxy must then be
        ''' aborted and recreated.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getModelsFilter(ByVal request As RSAvant2.getModelsFilterRequest1) As RSAvant2.getModelsFilterResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getModelsFilterAsync(ByVal request As RSAvant2.getModelsFilterRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getModelsFilterResponse1)
        
        ''' <summary>
        ''' Here the Action is a non-empty string equal to the method name, unlike the operations
        ''' above; since it is written out, renaming the method leaves the outgoing action
        ''' unchanged, while editing the string changes what the service receives and must still
        ''' match what it expects.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="getMatchingVersions", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getMatchingVersions(ByVal request As RSAvant2.getMatchingVersionsRequest1) As RSAvant2.getMatchingVersionsResponse1
        
        ''' <summary>
        ''' Its Action repeats the getMatchingVersions string character for character; if the
        ''' service's action for this call changes, both attributes need the new text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="getMatchingVersions", ReplyAction:="*")>  _
        Function getMatchingVersionsAsync(ByVal request As RSAvant2.getMatchingVersionsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getMatchingVersionsResponse1)
        
        ''' <summary>
        ''' Each call sends one getRegistrationDateByPlateRequest1 and returns one
        ''' getRegistrationDateByPlateResponse1; XmlSerializer writes and reads their public fields
        ''' and read/write properties, so a read-only scalar property is left out of the message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="getRegistrationDateByPlate", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getRegistrationDateByPlate(ByVal request As RSAvant2.getRegistrationDateByPlateRequest1) As RSAvant2.getRegistrationDateByPlateResponse1
        
        ''' <summary>
        ''' The returned Task completes only once the reply has been read into
        ''' getRegistrationDateByPlateResponse1, under the same named Action as the synchronous
        ''' twin.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="getRegistrationDateByPlate", ReplyAction:="*")>  _
        Function getRegistrationDateByPlateAsync(ByVal request As RSAvant2.getRegistrationDateByPlateRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getRegistrationDateByPlateResponse1)
        
        ''' <summary>
        ''' VehicleAccessoriesResponse sits in the known-type list of every synchronous operation,
        ''' not just this one and getVehicleAccessoriesByVersionId, so each operation's serializer
        ''' is prepared for it; removing an entry makes XmlSerializer reject an instance of that
        ''' type it meets where another type was declared, with an InvalidOperationException saying
        ''' the type was not expected.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="getVehicleAccessoriesByVersionBase7Code", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getVehicleAccessoriesByVersionBase7Code(ByVal request As RSAvant2.getVehicleAccessoriesByVersionBase7CodeRequest1) As RSAvant2.getVehicleAccessoriesByVersionBase7CodeResponse1
        
        ''' <summary>
        ''' Because this method and its synchronous partner form one operation, the proxy's contract
        ''' description holds a single entry for both, so a behavior attached to that operation at
        ''' run time affects both methods.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="getVehicleAccessoriesByVersionBase7Code", ReplyAction:="*")>  _
        Function getVehicleAccessoriesByVersionBase7CodeAsync(ByVal request As RSAvant2.getVehicleAccessoriesByVersionBase7CodeRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getVehicleAccessoriesByVersionBase7CodeResponse1)
        
        ''' <summary>
        ''' The blocking call holds its thread for the whole round trip, so calling getInstallments
        ''' from a UI thread freezes the interface until the reply or the timeout arrives;
        ''' getInstallmentsAsync avoids that.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getInstallments(ByVal request As RSAvant2.getInstallmentsRequest1) As RSAvant2.getInstallmentsResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getInstallmentsAsync(ByVal request As RSAvant2.getInstallmentsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getInstallmentsResponse1)
        
        ''' <summary>
        ''' A successful echoDummy round trip shows that the endpoint address, binding,
        ''' XmlSerializer setup and reply handling all work, since it uses the same serializer and
        ''' known-type settings as the other operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="echoDummy", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function echoDummy(ByVal request As RSAvant2.echoDummyRequest1) As RSAvant2.echoDummyResponse1
        
        ''' <summary>
        ''' Returns a Task rather than using a Begin/End method pair; the Task-based form with the
        ''' Async suffix is what lets it merge with echoDummy into one operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="echoDummy", ReplyAction:="*")>  _
        Function echoDummyAsync(ByVal request As RSAvant2.echoDummyRequest1) As System.Threading.Tasks.Task(Of RSAvant2.echoDummyResponse1)
        
        ''' <summary>
        ''' getProductCompanyTuningsValues and getProductCompanyTuningsDefaultValues send the same
        ''' empty Action but take different request types, so the compiler stops a caller from
        ''' passing one operation's request to the other even though the action header would not
        ''' tell them apart.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getProductCompanyTuningsValues(ByVal request As RSAvant2.getProductCompanyTuningsValuesRequest1) As RSAvant2.getProductCompanyTuningsValuesResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getProductCompanyTuningsValuesAsync(ByVal request As RSAvant2.getProductCompanyTuningsValuesRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getProductCompanyTuningsValuesResponse1)
        
        ''' <summary>
        ''' getEngineTypes is one of the operations whose Action names the operation, so for it the
        ''' action header identifies the request before the body is read.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="getEngineTypes", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getEngineTypes(ByVal request As RSAvant2.getEngineTypesRequest1) As RSAvant2.getEngineTypesResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="getEngineTypes", ReplyAction:="*")>  _
        Function getEngineTypesAsync(ByVal request As RSAvant2.getEngineTypesRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getEngineTypesResponse1)
        
        ''' <summary>
        ''' XmlSerializer skips reply elements that getQuotationResultsResponse1 does not map, so
        ''' extra fields in the reply are dropped rather than failing the call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="getQuotationResults", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getQuotationResults(ByVal request As RSAvant2.getQuotationResultsRequest1) As RSAvant2.getQuotationResultsResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="getQuotationResults", ReplyAction:="*")>  _
        Function getQuotationResultsAsync(ByVal request As RSAvant2.getQuotationResultsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getQuotationResultsResponse1)
        
        ''' <summary>
        ''' getAvantLists and getAvantListsParams are separate operations with separate request
        ''' types and the same empty Action; which one runs is chosen only by the method the caller
        ''' invokes and the request type that goes with it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getAvantLists(ByVal request As RSAvant2.getAvantListsRequest1) As RSAvant2.getAvantListsResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getAvantListsAsync(ByVal request As RSAvant2.getAvantListsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getAvantListsResponse1)
        
        ''' <summary>
        ''' The synchronous call returns getIssuanceResultResponse1 only after the whole reply has
        ''' been received and deserialized, so it never hands back a half-filled object; a failure
        ''' throws instead.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getIssuanceResult(ByVal request As RSAvant2.getIssuanceResultRequest1) As RSAvant2.getIssuanceResultResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getIssuanceResultAsync(ByVal request As RSAvant2.getIssuanceResultRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getIssuanceResultResponse1)
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getAvantListsParams(ByVal request As RSAvant2.getAvantListsParamsRequest1) As RSAvant2.getAvantListsParamsResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getAvantListsParamsAsync(ByVal request As RSAvant2.getAvantListsParamsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getAvantListsParamsResponse1)
        
        ''' <summary>
        ''' No ProtectionLevel is set on the contract or on any operation, so signing and encryption
        ''' of getJobs messages are decided entirely by the binding.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getJobs(ByVal request As RSAvant2.getJobsRequest1) As RSAvant2.getJobsResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getJobsAsync(ByVal request As RSAvant2.getJobsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getJobsResponse1)
        
        ''' <summary>
        ''' getVersionsFilter sends an empty Action while getVersions sends a named one; each takes
        ''' its own request type, so moving a caller from one to the other means building a
        ''' different request object, not just calling a different method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getVersionsFilter(ByVal request As RSAvant2.getVersionsFilterRequest1) As RSAvant2.getVersionsFilterResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getVersionsFilterAsync(ByVal request As RSAvant2.getVersionsFilterRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getVersionsFilterResponse1)
        
        ''' <summary>
        ''' Adding an operation modelled on getPaymentTypes needs the whole attribute block copied,
        ''' including the four ServiceKnownType lines, plus a matching Task twin with the same
        ''' Action and ReplyAction.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getPaymentTypes(ByVal request As RSAvant2.getPaymentTypesRequest1) As RSAvant2.getPaymentTypesResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getPaymentTypesAsync(ByVal request As RSAvant2.getPaymentTypesRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getPaymentTypesResponse1)
        
        ''' <summary>
        ''' exportPoliciesData has a named Action while exportPoliciesDataGroupBy sends an empty
        ''' one, and each has its own request and response types, so the two are distinct operations
        ''' both on the wire and in code.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="exportPoliciesData", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function exportPoliciesData(ByVal request As RSAvant2.exportPoliciesDataRequest1) As RSAvant2.exportPoliciesDataResponse1
        
        ''' <summary>
        ''' The signature takes no cancellation token, so a caller that stops waiting on
        ''' exportPoliciesDataAsync does not stop the request; only the binding timeout or aborting
        ''' the proxy ends it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="exportPoliciesData", ReplyAction:="*")>  _
        Function exportPoliciesDataAsync(ByVal request As RSAvant2.exportPoliciesDataRequest1) As System.Threading.Tasks.Task(Of RSAvant2.exportPoliciesDataResponse1)
        
        ''' <summary>
        ''' FaultContract maps a SOAP fault whose detail element is named prepareCarQuoteFault in
        ''' the given namespace onto FaultException(Of prepareCarQuoteFault), letting callers read
        ''' the typed detail; Name and Namespace must match the element the service sends, or the
        ''' fault arrives as a plain FaultException. The fault's Action repeats the operation's
        ''' Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="prepareCarQuote", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(RSAvant2.prepareCarQuoteFault), Action:="prepareCarQuote", Name:="prepareCarQuoteFault", Namespace:="http://www.codeoscopic.com/avant/2011/car/XMLSchema"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function prepareCarQuote(ByVal request As RSAvant2.prepareCarQuoteRequest1) As RSAvant2.prepareCarQuoteResponse1
        
        ''' <summary>
        ''' Its named Action must stay identical to prepareCarQuote's; the typed fault for this
        ''' operation is declared on that synchronous member.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="prepareCarQuote", ReplyAction:="*")>  _
        Function prepareCarQuoteAsync(ByVal request As RSAvant2.prepareCarQuoteRequest1) As System.Threading.Tasks.Task(Of RSAvant2.prepareCarQuoteResponse1)
        
        <System.ServiceModel.OperationContractAttribute(Action:="getVersions", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getVersions(ByVal request As RSAvant2.getVersionsRequest1) As RSAvant2.getVersionsResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="getVersions", ReplyAction:="*")>  _
        Function getVersionsAsync(ByVal request As RSAvant2.getVersionsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getVersionsResponse1)
        
        ''' <summary>
        ''' quote declares its typed fault, quoteFault, in a namespace different from both the
        ''' contract's and the one used by the car quote faults, while its operation Action is
        ''' empty; a matching fault arrives as FaultException(Of quoteFault), any other as a plain
        ''' FaultException.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(RSAvant2.quoteFault), Action:="", Name:="quoteFault", Namespace:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function quote(ByVal request As RSAvant2.quoteRequest1) As RSAvant2.quoteResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function quoteAsync(ByVal request As RSAvant2.quoteRequest1) As System.Threading.Tasks.Task(Of RSAvant2.quoteResponse1)
        
        ''' <summary>
        ''' searchContracts has an empty Action, whereas searchQuotations has a named one; they also
        ''' differ in request and response types, so code written for one does not carry over to the
        ''' other unchanged.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function searchContracts(ByVal request As RSAvant2.searchContractsRequest1) As RSAvant2.searchContractsResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function searchContractsAsync(ByVal request As RSAvant2.searchContractsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.searchContractsResponse1)
        
        ''' <summary>
        ''' The caller gets replyToIssuancePriceChangeResponse1 from the same call that sent the
        ''' request; nothing arrives later through a callback, since the contract declares no
        ''' callback contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function replyToIssuancePriceChange(ByVal request As RSAvant2.replyToIssuancePriceChangeRequest1) As RSAvant2.replyToIssuancePriceChangeResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function replyToIssuancePriceChangeAsync(ByVal request As RSAvant2.replyToIssuancePriceChangeRequest1) As System.Threading.Tasks.Task(Of RSAvant2.replyToIssuancePriceChangeResponse1)
        
        ''' <summary>
        ''' The contract sets no SessionMode, leaving it at Allowed, so whether calls such as
        ''' getBrandsFilter share a session depends only on the binding.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getBrandsFilter(ByVal request As RSAvant2.getBrandsFilterRequest1) As RSAvant2.getBrandsFilterResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getBrandsFilterAsync(ByVal request As RSAvant2.getBrandsFilterRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getBrandsFilterResponse1)
        
        ''' <summary>
        ''' issue and preissue are separate operations with their own request and response types and
        ''' the same empty Action; the contract does not enforce any order between them, so any
        ''' required sequence is up to the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function issue(ByVal request As RSAvant2.issueRequest1) As RSAvant2.issueResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function issueAsync(ByVal request As RSAvant2.issueRequest1) As System.Threading.Tasks.Task(Of RSAvant2.issueResponse1)
        
        ''' <summary>
        ''' If createContract times out, the proxy only knows that no reply arrived, not whether the
        ''' service processed the request, so retrying blindly could repeat the call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function createContract(ByVal request As RSAvant2.createContractRequest1) As RSAvant2.createContractResponse1
        
        ''' <summary>
        ''' Awaiting the same createContractAsync Task more than once yields the same completed
        ''' result without sending the request again; another call is needed to send another
        ''' request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function createContractAsync(ByVal request As RSAvant2.createContractRequest1) As System.Threading.Tasks.Task(Of RSAvant2.createContractResponse1)
        
        ''' <summary>
        ''' carQuoteFault shares its namespace with prepareCarQuoteFault but has its own element
        ''' name and type, so each fault detail maps only onto the operation that declares it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="carQuote", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(RSAvant2.carQuoteFault), Action:="carQuote", Name:="carQuoteFault", Namespace:="http://www.codeoscopic.com/avant/2011/car/XMLSchema"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function carQuote(ByVal request As RSAvant2.carQuoteRequest1) As RSAvant2.carQuoteResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="carQuote", ReplyAction:="*")>  _
        Function carQuoteAsync(ByVal request As RSAvant2.carQuoteRequest1) As System.Threading.Tasks.Task(Of RSAvant2.carQuoteResponse1)
        
        ''' <summary>
        ''' getBrands sends a named Action and getBrandsFilter an empty one; they are separate
        ''' operations with their own message types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="getBrands", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getBrands(ByVal request As RSAvant2.getBrandsRequest1) As RSAvant2.getBrandsResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="getBrands", ReplyAction:="*")>  _
        Function getBrandsAsync(ByVal request As RSAvant2.getBrandsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getBrandsResponse1)
        
        ''' <summary>
        ''' XmlSerializer prepares its serialization code for a type the first time that type is
        ''' used, so the first getProducts call in a process can take longer than later ones.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getProducts(ByVal request As RSAvant2.getProductsRequest1) As RSAvant2.getProductsResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getProductsAsync(ByVal request As RSAvant2.getProductsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getProductsResponse1)
        
        ''' <summary>
        ''' A large reply here must fit within the binding's maximum received message size; if it
        ''' does not, the call fails with a communication error instead of returning a truncated
        ''' getPolicyDocumentResponse1.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="getPolicyDocument", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getPolicyDocument(ByVal request As RSAvant2.getPolicyDocumentRequest1) As RSAvant2.getPolicyDocumentResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="getPolicyDocument", ReplyAction:="*")>  _
        Function getPolicyDocumentAsync(ByVal request As RSAvant2.getPolicyDocumentRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getPolicyDocumentResponse1)
        
        ''' <summary>
        ''' XmlSerializer leaves out members of getPriceCompanyDataRequest1 that are Nothing unless
        ''' their mapping marks them nullable, so the service sees such fields as absent rather than
        ''' empty.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getPriceCompanyData(ByVal request As RSAvant2.getPriceCompanyDataRequest1) As RSAvant2.getPriceCompanyDataResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getPriceCompanyDataAsync(ByVal request As RSAvant2.getPriceCompanyDataRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getPriceCompanyDataResponse1)
        
        <System.ServiceModel.OperationContractAttribute(Action:="getVehicleAccessoriesByVersionId", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getVehicleAccessoriesByVersionId(ByVal request As RSAvant2.getVehicleAccessoriesByVersionIdRequest1) As RSAvant2.getVehicleAccessoriesByVersionIdResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="getVehicleAccessoriesByVersionId", ReplyAction:="*")>  _
        Function getVehicleAccessoriesByVersionIdAsync(ByVal request As RSAvant2.getVehicleAccessoriesByVersionIdRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getVehicleAccessoriesByVersionIdResponse1)
        
        <System.ServiceModel.OperationContractAttribute(Action:="searchQuotations", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function searchQuotations(ByVal request As RSAvant2.searchQuotationsRequest1) As RSAvant2.searchQuotationsResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="searchQuotations", ReplyAction:="*")>  _
        Function searchQuotationsAsync(ByVal request As RSAvant2.searchQuotationsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.searchQuotationsResponse1)
        
        ''' <summary>
        ''' XmlSerializer writes value-type members of getPersonDescriptorsRequest1 unless a
        ''' DefaultValue attribute or a matching Specified member says otherwise, so an unset number
        ''' or date still goes out with its default value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getPersonDescriptors(ByVal request As RSAvant2.getPersonDescriptorsRequest1) As RSAvant2.getPersonDescriptorsResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getPersonDescriptorsAsync(ByVal request As RSAvant2.getPersonDescriptorsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getPersonDescriptorsResponse1)
        
        ''' <summary>
        ''' getProductAndCompanyList and getProductList share the empty Action and differ only in
        ''' their method names and message types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getProductAndCompanyList(ByVal request As RSAvant2.getProductAndCompanyListRequest1) As RSAvant2.getProductAndCompanyListResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getProductAndCompanyListAsync(ByVal request As RSAvant2.getProductAndCompanyListRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getProductAndCompanyListResponse1)
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getProductList(ByVal request As RSAvant2.getProductListRequest1) As RSAvant2.getProductListResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getProductListAsync(ByVal request As RSAvant2.getProductListRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getProductListResponse1)
        
        ''' <summary>
        ''' Calling an operation on an unopened ClientBase proxy opens it first, and an opened proxy
        ''' reuses its channel for later calls such as getTownsFromPostalCode, so creating a new
        ''' proxy for each call repeats the channel setup.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getTownsFromPostalCode(ByVal request As RSAvant2.getTownsFromPostalCodeRequest1) As RSAvant2.getTownsFromPostalCodeResponse1
        
        ''' <summary>
        ''' Starting several Tasks like this one before awaiting any of them lets their round trips
        ''' overlap, where the blocking getTownsFromPostalCode would run them one after another.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getTownsFromPostalCodeAsync(ByVal request As RSAvant2.getTownsFromPostalCodeRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getTownsFromPostalCodeResponse1)
        
        ''' <summary>
        ''' Any byte array inside getSignedContractResponse1 travels base64-encoded in the XML
        ''' unless the binding uses MTOM.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getSignedContract(ByVal request As RSAvant2.getSignedContractRequest1) As RSAvant2.getSignedContractResponse1
        
        ''' <summary>
        ''' Returns the same response type as getSignedContract, so code handling the result needs
        ''' no change when switching between the blocking and Task forms.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getSignedContractAsync(ByVal request As RSAvant2.getSignedContractRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getSignedContractResponse1)
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function preissue(ByVal request As RSAvant2.preissueRequest1) As RSAvant2.preissueResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function preissueAsync(ByVal request As RSAvant2.preissueRequest1) As System.Threading.Tasks.Task(Of RSAvant2.preissueResponse1)
        
        ''' <summary>
        ''' ApiRequest and ApiResponse are in the known-type list here and on the other synchronous
        ''' operations, so changing either type changes the XML every operation may exchange, not
        ''' just getInsuranceTypes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getInsuranceTypes(ByVal request As RSAvant2.getInsuranceTypesRequest1) As RSAvant2.getInsuranceTypesResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getInsuranceTypesAsync(ByVal request As RSAvant2.getInsuranceTypesRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getInsuranceTypesResponse1)
        
        ''' <summary>
        ''' The proxy keeps no results between calls, so each getContractsState call asks the
        ''' service afresh; any caching has to be done by the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getContractsState(ByVal request As RSAvant2.getContractsStateRequest1) As RSAvant2.getContractsStateResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getContractsStateAsync(ByVal request As RSAvant2.getContractsStateRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getContractsStateResponse1)
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getProductCompanyTuningsDefaultValues(ByVal request As RSAvant2.getProductCompanyTuningsDefaultValuesRequest1) As RSAvant2.getProductCompanyTuningsDefaultValuesResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function getProductCompanyTuningsDefaultValuesAsync(ByVal request As RSAvant2.getProductCompanyTuningsDefaultValuesRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getProductCompanyTuningsDefaultValuesResponse1)
        
        ''' <summary>
        ''' A proxy that has faulted after a communication error throws on every further call,
        ''' projectReport included, until it is aborted and replaced; Close on a faulted proxy
        ''' throws as well, so Abort is the way out.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function projectReport(ByVal request As RSAvant2.projectReportRequest1) As RSAvant2.projectReportResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*")>  _
        Function projectReportAsync(ByVal request As RSAvant2.projectReportRequest1) As System.Threading.Tasks.Task(Of RSAvant2.projectReportResponse1)
        
        ''' <summary>
        ''' getModels sends a named Action while getModelsFilter sends an empty one; each keeps its
        ''' own request and response types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="getModels", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(VehicleAccessoriesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BreakdownItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ApiRequest))>  _
        Function getModels(ByVal request As RSAvant2.getModelsRequest1) As RSAvant2.getModelsResponse1
        
        ''' <summary>
        ''' Its getModels Action matches the synchronous member, as every Task twin's Action matches
        ''' its partner's throughout the contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="getModels", ReplyAction:="*")>  _
        Function getModelsAsync(ByVal request As RSAvant2.getModelsRequest1) As System.Threading.Tasks.Task(Of RSAvant2.getModelsResponse1)
        
    End Interface
    
End Namespace

' Defines the SOAP message contracts for the request and reply of each service operation: 84
' classes forming 42 pairs, named after an operation and ending in Request1 or Response1. Each
' class holds exactly one public body field, typed as and named after the body element it carries,
' plus a parameterless constructor and one that stores a given body. A caller builds the body
' object, wraps it with the one-argument constructor and passes the contract to the operation; the
' reply's body element is read into the field of the matching Response1 class. In every pair the
' request and the response declare the same XML namespace, and no class shares state with another.
Namespace RSAvant2

    ' Message contracts of the AvantIntegration2_72 operations: each puts its body element straight
    ' into the SOAP body (IsWrapped False). The body member also carries XmlElement with the same
    ' namespace, because Mono's WCF takes the element namespace from the serializer attributes only
    ' and would otherwise send and expect the body element with no namespace.

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class exportPoliciesDataGroupByRequest1
        ''' <summary>
        ''' Body field for exportPoliciesDataGroupBy. The element's local name comes from the
        ''' field's name, so the request body is one exportPoliciesDataGroupByRequest element in the
        ''' ws namespace that getQuotationResults, exportPoliciesData, getPolicyDocument and
        ''' searchQuotations also use. Renaming the field renames the element on the wire. Order 0
        ''' has no effect while this is the only body member; a second member would be placed by its
        ''' own Order relative to this one.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
        Public exportPoliciesDataGroupByRequest As exportPoliciesDataGroupByRequest

        ''' <summary>
        ''' Leaves the body field Nothing, so a contract can be created empty and filled later by
        ''' assigning the field.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps a body object that is already built; this is the usual way to prepare the message
        ''' before calling the operation.
        ''' </summary>
        Public Sub New(ByVal exportPoliciesDataGroupByRequest As exportPoliciesDataGroupByRequest)
            Me.exportPoliciesDataGroupByRequest = exportPoliciesDataGroupByRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of exportPoliciesDataGroupBy. It uses the same namespace as its request
    ''' class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class exportPoliciesDataGroupByResponse1
        ''' <summary>
        ''' Read from a reply body element named exportPoliciesDataGroupByResponse in this
        ''' namespace. Keep the namespace values of both attributes identical; if they differ, the
        ''' namespace used on the wire depends on which attribute the runtime reads.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
        Public exportPoliciesDataGroupByResponse As exportPoliciesDataGroupByResponse

        ''' <summary>
        ''' The field stays Nothing until the reply body is read into it or code assigns it.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Builds a reply contract around an existing body object, for code that constructs a
        ''' response itself.
        ''' </summary>
        Public Sub New(ByVal exportPoliciesDataGroupByResponse As exportPoliciesDataGroupByResponse)
            Me.exportPoliciesDataGroupByResponse = exportPoliciesDataGroupByResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for prepareQuote, the first of 21 pairs in the ws namespace it shares with
    ''' quote, preissue, issue and the other operations below that declare the same value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class prepareQuoteRequest1
        ''' <summary>
        ''' Serializes the caller's prepareQuoteRequest object as a prepareQuoteRequest element in
        ''' this namespace. Because IsWrapped is False, that element is the only child of the SOAP
        ''' body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public prepareQuoteRequest As prepareQuoteRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the given body. Passing Nothing leaves the field empty, the same result as the
        ''' parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal prepareQuoteRequest As prepareQuoteRequest)
            Me.prepareQuoteRequest = prepareQuoteRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of prepareQuote, in the same namespace as its request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class prepareQuoteResponse1
        ''' <summary>
        ''' Receives the prepareQuoteResponse element. The expected local name comes from this
        ''' field's name, so renaming the field changes which reply element it expects.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public prepareQuoteResponse As prepareQuoteResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal prepareQuoteResponse As prepareQuoteResponse)
            Me.prepareQuoteResponse = prepareQuoteResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getCoversOffers. It has the same shape and namespace as
    ''' prepareQuoteRequest1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getCoversOffersRequest1
        ''' <summary>
        ''' Sent as the getCoversOffersRequest element. The XmlElement namespace repeats the
        ''' MessageBodyMember namespace so both serializer paths agree on it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getCoversOffersRequest As getCoversOffersRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the body that the operation will send.
        ''' </summary>
        Public Sub New(ByVal getCoversOffersRequest As getCoversOffersRequest)
            Me.getCoversOffersRequest = getCoversOffersRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getCoversOffers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getCoversOffersResponse1
        ''' <summary>
        ''' Holds the getCoversOffersResponse body that is read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getCoversOffersResponse As getCoversOffersResponse

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Builds a reply contract around a body that already exists.
        ''' </summary>
        Public Sub New(ByVal getCoversOffersResponse As getCoversOffersResponse)
            Me.getCoversOffersResponse = getCoversOffersResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getModelsFilter, the first of 12 pairs in the car schema namespace. The
    ''' other 11 are getMatchingVersions, getRegistrationDateByPlate,
    ''' getVehicleAccessoriesByVersionBase7Code, getEngineTypes, getVersionsFilter, prepareCarQuote,
    ''' getVersions, getBrandsFilter, carQuote, getBrands and getModels.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getModelsFilterRequest1
        ''' <summary>
        ''' Body element getModelsFilterRequest in the car namespace. That namespace differs from
        ''' the ws ones, so moving an operation between groups means changing all four namespace
        ''' values: both attributes here and both in the response.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getModelsFilterRequest As getModelsFilterRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the filter request body that will be sent.
        ''' </summary>
        Public Sub New(ByVal getModelsFilterRequest As getModelsFilterRequest)
            Me.getModelsFilterRequest = getModelsFilterRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getModelsFilter, in the car namespace like its request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getModelsFilterResponse1
        ''' <summary>
        ''' Receives the getModelsFilterResponse element from the reply body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getModelsFilterResponse As getModelsFilterResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getModelsFilterResponse As getModelsFilterResponse)
            Me.getModelsFilterResponse = getModelsFilterResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getMatchingVersions, in the car namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getMatchingVersionsRequest1
        ''' <summary>
        ''' Sent as one getMatchingVersionsRequest element. Only the field name and this namespace
        ''' decide what the service sees as the body's root.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getMatchingVersionsRequest As getMatchingVersionsRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the body object that the caller has built.
        ''' </summary>
        Public Sub New(ByVal getMatchingVersionsRequest As getMatchingVersionsRequest)
            Me.getMatchingVersionsRequest = getMatchingVersionsRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getMatchingVersions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getMatchingVersionsResponse1
        ''' <summary>
        ''' The getMatchingVersionsResponse element of the reply is read into this field; both
        ''' attributes carry the same namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getMatchingVersionsResponse As getMatchingVersionsResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getMatchingVersionsResponse As getMatchingVersionsResponse)
            Me.getMatchingVersionsResponse = getMatchingVersionsResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getRegistrationDateByPlate, in the car namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getRegistrationDateByPlateRequest1
        ''' <summary>
        ''' Sent as a getRegistrationDateByPlateRequest element. A field named differently would
        ''' produce an element with that other name, which the service would not match to this
        ''' operation's body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getRegistrationDateByPlateRequest As getRegistrationDateByPlateRequest

        ''' <summary>
        ''' An empty contract; the field must be assigned before the message carries any body
        ''' content.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal getRegistrationDateByPlateRequest As getRegistrationDateByPlateRequest)
            Me.getRegistrationDateByPlateRequest = getRegistrationDateByPlateRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getRegistrationDateByPlate, in the same namespace as its request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getRegistrationDateByPlateResponse1
        ''' <summary>
        ''' Holds the getRegistrationDateByPlateResponse body read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getRegistrationDateByPlateResponse As getRegistrationDateByPlateResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getRegistrationDateByPlateResponse As getRegistrationDateByPlateResponse)
            Me.getRegistrationDateByPlateResponse = getRegistrationDateByPlateResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getVehicleAccessoriesByVersionBase7Code, in the car namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getVehicleAccessoriesByVersionBase7CodeRequest1
        ''' <summary>
        ''' The field shares its name with its type, so the element name and the type name match:
        ''' getVehicleAccessoriesByVersionBase7CodeRequest.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getVehicleAccessoriesByVersionBase7CodeRequest As getVehicleAccessoriesByVersionBase7CodeRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the given body; no check is made on it.
        ''' </summary>
        Public Sub New(ByVal getVehicleAccessoriesByVersionBase7CodeRequest As getVehicleAccessoriesByVersionBase7CodeRequest)
            Me.getVehicleAccessoriesByVersionBase7CodeRequest = getVehicleAccessoriesByVersionBase7CodeRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getVehicleAccessoriesByVersionBase7Code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getVehicleAccessoriesByVersionBase7CodeResponse1
        ''' <summary>
        ''' Receives the getVehicleAccessoriesByVersionBase7CodeResponse element in the car
        ''' namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getVehicleAccessoriesByVersionBase7CodeResponse As getVehicleAccessoriesByVersionBase7CodeResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getVehicleAccessoriesByVersionBase7CodeResponse As getVehicleAccessoriesByVersionBase7CodeResponse)
            Me.getVehicleAccessoriesByVersionBase7CodeResponse = getVehicleAccessoriesByVersionBase7CodeResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getInstallments, in the ws namespace shared with prepareQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getInstallmentsRequest1
        ''' <summary>
        ''' Sent as the getInstallmentsRequest element, the only child of the SOAP body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getInstallmentsRequest As getInstallmentsRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the installments request body.
        ''' </summary>
        Public Sub New(ByVal getInstallmentsRequest As getInstallmentsRequest)
            Me.getInstallmentsRequest = getInstallmentsRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getInstallments.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getInstallmentsResponse1
        ''' <summary>
        ''' Holds the getInstallmentsResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getInstallmentsResponse As getInstallmentsResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getInstallmentsResponse As getInstallmentsResponse)
            Me.getInstallmentsResponse = getInstallmentsResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for echoDummy, the only pair in the base schema namespace; that namespace
    ''' has no ws, car or sign segment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class echoDummyRequest1
        ''' <summary>
        ''' Sent as one echoDummyRequest element in the base namespace. Copying another class's
        ''' namespace here would send the element in the wrong namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/XMLSchema")>
        Public echoDummyRequest As echoDummyRequest

        ''' <summary>
        ''' Leaves the field Nothing, so the message carries no body content until the field is set.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal echoDummyRequest As echoDummyRequest)
            Me.echoDummyRequest = echoDummyRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of echoDummy, in the base namespace like its request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class echoDummyResponse1
        ''' <summary>
        ''' Receives the echoDummyResponse element from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/XMLSchema")>
        Public echoDummyResponse As echoDummyResponse

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Builds a reply contract around an existing echoDummyResponse.
        ''' </summary>
        Public Sub New(ByVal echoDummyResponse As echoDummyResponse)
            Me.echoDummyResponse = echoDummyResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getProductCompanyTuningsValues, in the ws namespace shared with
    ''' prepareQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getProductCompanyTuningsValuesRequest1
        ''' <summary>
        ''' Sent as the getProductCompanyTuningsValuesRequest element;
        ''' getProductCompanyTuningsDefaultValuesRequest1 further down is a separate contract with
        ''' its own element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getProductCompanyTuningsValuesRequest As getProductCompanyTuningsValuesRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the body that will be sent.
        ''' </summary>
        Public Sub New(ByVal getProductCompanyTuningsValuesRequest As getProductCompanyTuningsValuesRequest)
            Me.getProductCompanyTuningsValuesRequest = getProductCompanyTuningsValuesRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getProductCompanyTuningsValues.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getProductCompanyTuningsValuesResponse1
        ''' <summary>
        ''' Holds the getProductCompanyTuningsValuesResponse body read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getProductCompanyTuningsValuesResponse As getProductCompanyTuningsValuesResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getProductCompanyTuningsValuesResponse As getProductCompanyTuningsValuesResponse)
            Me.getProductCompanyTuningsValuesResponse = getProductCompanyTuningsValuesResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getEngineTypes, in the car namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getEngineTypesRequest1
        ''' <summary>
        ''' Sent as the getEngineTypesRequest element, with the same namespace on both attributes.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getEngineTypesRequest As getEngineTypesRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the body built by the caller.
        ''' </summary>
        Public Sub New(ByVal getEngineTypesRequest As getEngineTypesRequest)
            Me.getEngineTypesRequest = getEngineTypesRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getEngineTypes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getEngineTypesResponse1
        ''' <summary>
        ''' Receives the getEngineTypesResponse element from the reply body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getEngineTypesResponse As getEngineTypesResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getEngineTypesResponse As getEngineTypesResponse)
            Me.getEngineTypesResponse = getEngineTypesResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getQuotationResults, in the ws namespace shared with
    ''' exportPoliciesDataGroupBy, not the one used by prepareQuote and quote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getQuotationResultsRequest1
        ''' <summary>
        ''' Sent as getQuotationResultsRequest. The two ws namespaces differ only in part of their
        ''' value, so take care to copy the right one when editing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
        Public getQuotationResultsRequest As getQuotationResultsRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the body for the results request.
        ''' </summary>
        Public Sub New(ByVal getQuotationResultsRequest As getQuotationResultsRequest)
            Me.getQuotationResultsRequest = getQuotationResultsRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getQuotationResults, in the same ws namespace as its request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getQuotationResultsResponse1
        ''' <summary>
        ''' Holds the getQuotationResultsResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
        Public getQuotationResultsResponse As getQuotationResultsResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getQuotationResultsResponse As getQuotationResultsResponse)
            Me.getQuotationResultsResponse = getQuotationResultsResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getAvantLists, in the ws namespace shared with prepareQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getAvantListsRequest1
        ''' <summary>
        ''' Sent as the getAvantListsRequest element. getAvantListsParamsRequest1 below carries a
        ''' different element in the same namespace, so their names must stay distinct.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getAvantListsRequest As getAvantListsRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the lists request body.
        ''' </summary>
        Public Sub New(ByVal getAvantListsRequest As getAvantListsRequest)
            Me.getAvantListsRequest = getAvantListsRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getAvantLists.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getAvantListsResponse1
        ''' <summary>
        ''' Receives the getAvantListsResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getAvantListsResponse As getAvantListsResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getAvantListsResponse As getAvantListsResponse)
            Me.getAvantListsResponse = getAvantListsResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getIssuanceResult, in the ws namespace shared with prepareQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getIssuanceResultRequest1
        ''' <summary>
        ''' Sent as the getIssuanceResultRequest element, the only child of the SOAP body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getIssuanceResultRequest As getIssuanceResultRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the given body object.
        ''' </summary>
        Public Sub New(ByVal getIssuanceResultRequest As getIssuanceResultRequest)
            Me.getIssuanceResultRequest = getIssuanceResultRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getIssuanceResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getIssuanceResultResponse1
        ''' <summary>
        ''' Holds the getIssuanceResultResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getIssuanceResultResponse As getIssuanceResultResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getIssuanceResultResponse As getIssuanceResultResponse)
            Me.getIssuanceResultResponse = getIssuanceResultResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getAvantListsParams, in the ws namespace shared with prepareQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getAvantListsParamsRequest1
        ''' <summary>
        ''' Sent as the getAvantListsParamsRequest element; its local name comes from this field's
        ''' name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getAvantListsParamsRequest As getAvantListsParamsRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the parameters request body.
        ''' </summary>
        Public Sub New(ByVal getAvantListsParamsRequest As getAvantListsParamsRequest)
            Me.getAvantListsParamsRequest = getAvantListsParamsRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getAvantListsParams.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getAvantListsParamsResponse1
        ''' <summary>
        ''' Receives the getAvantListsParamsResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getAvantListsParamsResponse As getAvantListsParamsResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getAvantListsParamsResponse As getAvantListsParamsResponse)
            Me.getAvantListsParamsResponse = getAvantListsParamsResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getJobs, in the ws namespace shared with prepareQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getJobsRequest1
        ''' <summary>
        ''' A getJobsRequest object assigned here goes out as a getJobsRequest element in this
        ''' namespace, directly under the SOAP body with no operation wrapper around it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getJobsRequest As getJobsRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the jobs request body.
        ''' </summary>
        Public Sub New(ByVal getJobsRequest As getJobsRequest)
            Me.getJobsRequest = getJobsRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getJobs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getJobsResponse1
        ''' <summary>
        ''' Holds the getJobsResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getJobsResponse As getJobsResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getJobsResponse As getJobsResponse)
            Me.getJobsResponse = getJobsResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getVersionsFilter, in the car namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getVersionsFilterRequest1
        ''' <summary>
        ''' Sent as the getVersionsFilterRequest element; getVersionsRequest1 further down is a
        ''' separate element in the same namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getVersionsFilterRequest As getVersionsFilterRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the filter body.
        ''' </summary>
        Public Sub New(ByVal getVersionsFilterRequest As getVersionsFilterRequest)
            Me.getVersionsFilterRequest = getVersionsFilterRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getVersionsFilter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getVersionsFilterResponse1
        ''' <summary>
        ''' Receives the getVersionsFilterResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getVersionsFilterResponse As getVersionsFilterResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getVersionsFilterResponse As getVersionsFilterResponse)
            Me.getVersionsFilterResponse = getVersionsFilterResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getPaymentTypes, in the ws namespace shared with prepareQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getPaymentTypesRequest1
        ''' <summary>
        ''' Sent as the getPaymentTypesRequest element, with the same namespace on both attributes.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getPaymentTypesRequest As getPaymentTypesRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the given body.
        ''' </summary>
        Public Sub New(ByVal getPaymentTypesRequest As getPaymentTypesRequest)
            Me.getPaymentTypesRequest = getPaymentTypesRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getPaymentTypes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getPaymentTypesResponse1
        ''' <summary>
        ''' Holds the getPaymentTypesResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getPaymentTypesResponse As getPaymentTypesResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getPaymentTypesResponse As getPaymentTypesResponse)
            Me.getPaymentTypesResponse = getPaymentTypesResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for exportPoliciesData, in the ws namespace shared with
    ''' exportPoliciesDataGroupBy.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class exportPoliciesDataRequest1
        ''' <summary>
        ''' Sent as the exportPoliciesDataRequest element. It is distinct from
        ''' exportPoliciesDataGroupByRequest even though both live in the same namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
        Public exportPoliciesDataRequest As exportPoliciesDataRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the export request body.
        ''' </summary>
        Public Sub New(ByVal exportPoliciesDataRequest As exportPoliciesDataRequest)
            Me.exportPoliciesDataRequest = exportPoliciesDataRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of exportPoliciesData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class exportPoliciesDataResponse1
        ''' <summary>
        ''' Receives the exportPoliciesDataResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
        Public exportPoliciesDataResponse As exportPoliciesDataResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal exportPoliciesDataResponse As exportPoliciesDataResponse)
            Me.exportPoliciesDataResponse = exportPoliciesDataResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for prepareCarQuote, in the car namespace, whereas prepareQuote uses the ws
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class prepareCarQuoteRequest1
        ''' <summary>
        ''' Sent as the prepareCarQuoteRequest element. Its namespace must stay the car one, or the
        ''' element would not match this operation's body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public prepareCarQuoteRequest As prepareCarQuoteRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the body object.
        ''' </summary>
        Public Sub New(ByVal prepareCarQuoteRequest As prepareCarQuoteRequest)
            Me.prepareCarQuoteRequest = prepareCarQuoteRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of prepareCarQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class prepareCarQuoteResponse1
        ''' <summary>
        ''' Holds the prepareCarQuoteResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public prepareCarQuoteResponse As prepareCarQuoteResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal prepareCarQuoteResponse As prepareCarQuoteResponse)
            Me.prepareCarQuoteResponse = prepareCarQuoteResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getVersions, in the car namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getVersionsRequest1
        ''' <summary>
        ''' Sent as the getVersionsRequest element, the only child of the SOAP body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getVersionsRequest As getVersionsRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the versions request body.
        ''' </summary>
        Public Sub New(ByVal getVersionsRequest As getVersionsRequest)
            Me.getVersionsRequest = getVersionsRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getVersions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getVersionsResponse1
        ''' <summary>
        ''' Receives the getVersionsResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getVersionsResponse As getVersionsResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getVersionsResponse As getVersionsResponse)
            Me.getVersionsResponse = getVersionsResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for quote, in the ws namespace shared with prepareQuote, whereas carQuote
    ''' uses the car namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class quoteRequest1
        ''' <summary>
        ''' Sent as the quoteRequest element; the short field name becomes the element's local name
        ''' exactly as written.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public quoteRequest As quoteRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the given quote body.
        ''' </summary>
        Public Sub New(ByVal quoteRequest As quoteRequest)
            Me.quoteRequest = quoteRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of quote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class quoteResponse1
        ''' <summary>
        ''' Holds the quoteResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public quoteResponse As quoteResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal quoteResponse As quoteResponse)
            Me.quoteResponse = quoteResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getBrandsFilter, in the car namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getBrandsFilterRequest1
        ''' <summary>
        ''' Sent as the getBrandsFilterRequest element, with the same namespace on both attributes.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getBrandsFilterRequest As getBrandsFilterRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the filter body.
        ''' </summary>
        Public Sub New(ByVal getBrandsFilterRequest As getBrandsFilterRequest)
            Me.getBrandsFilterRequest = getBrandsFilterRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getBrandsFilter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getBrandsFilterResponse1
        ''' <summary>
        ''' Receives the getBrandsFilterResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getBrandsFilterResponse As getBrandsFilterResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getBrandsFilterResponse As getBrandsFilterResponse)
            Me.getBrandsFilterResponse = getBrandsFilterResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for issue, in the ws namespace shared with prepareQuote; preissueRequest1
    ''' uses the same namespace with its own element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class issueRequest1
        ''' <summary>
        ''' Sent as the issueRequest element directly under the SOAP body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public issueRequest As issueRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the issue body.
        ''' </summary>
        Public Sub New(ByVal issueRequest As issueRequest)
            Me.issueRequest = issueRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of issue.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class issueResponse1
        ''' <summary>
        ''' Holds the issueResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public issueResponse As issueResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal issueResponse As issueResponse)
            Me.issueResponse = issueResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for createContract, the first of 3 pairs in the sign schema namespace; the
    ''' other 2 are getSignedContract and getContractsState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class createContractRequest1
        ''' <summary>
        ''' Sent as the createContractRequest element in the sign namespace. Both attributes must
        ''' carry that value, not the ws or car one.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>
        Public createContractRequest As createContractRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the contract creation body.
        ''' </summary>
        Public Sub New(ByVal createContractRequest As createContractRequest)
            Me.createContractRequest = createContractRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of createContract, in the sign namespace like its request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class createContractResponse1
        ''' <summary>
        ''' Receives the createContractResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>
        Public createContractResponse As createContractResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal createContractResponse As createContractResponse)
            Me.createContractResponse = createContractResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for carQuote, in the car namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class carQuoteRequest1
        ''' <summary>
        ''' Sent as the carQuoteRequest element; its local name comes from this field's name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public carQuoteRequest As carQuoteRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the given body.
        ''' </summary>
        Public Sub New(ByVal carQuoteRequest As carQuoteRequest)
            Me.carQuoteRequest = carQuoteRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of carQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class carQuoteResponse1
        ''' <summary>
        ''' Holds the carQuoteResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public carQuoteResponse As carQuoteResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal carQuoteResponse As carQuoteResponse)
            Me.carQuoteResponse = carQuoteResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getBrands, in the car namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getBrandsRequest1
        ''' <summary>
        ''' Sent as the getBrandsRequest element, which is distinct from getBrandsFilterRequest in
        ''' the same namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getBrandsRequest As getBrandsRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the brands request body.
        ''' </summary>
        Public Sub New(ByVal getBrandsRequest As getBrandsRequest)
            Me.getBrandsRequest = getBrandsRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getBrands.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getBrandsResponse1
        ''' <summary>
        ''' Receives the getBrandsResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getBrandsResponse As getBrandsResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getBrandsResponse As getBrandsResponse)
            Me.getBrandsResponse = getBrandsResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getProducts, in the ws namespace shared with prepareQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getProductsRequest1
        ''' <summary>
        ''' Sent as the getProductsRequest element. getProductListRequest1 and
        ''' getProductAndCompanyListRequest1 carry other elements in the same namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getProductsRequest As getProductsRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the body object.
        ''' </summary>
        Public Sub New(ByVal getProductsRequest As getProductsRequest)
            Me.getProductsRequest = getProductsRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getProducts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getProductsResponse1
        ''' <summary>
        ''' Holds the getProductsResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getProductsResponse As getProductsResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getProductsResponse As getProductsResponse)
            Me.getProductsResponse = getProductsResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getPolicyDocument, in the ws namespace shared with
    ''' exportPoliciesDataGroupBy.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getPolicyDocumentRequest1
        ''' <summary>
        ''' Sent as the getPolicyDocumentRequest element, with the same namespace on both
        ''' attributes.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
        Public getPolicyDocumentRequest As getPolicyDocumentRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the document request body.
        ''' </summary>
        Public Sub New(ByVal getPolicyDocumentRequest As getPolicyDocumentRequest)
            Me.getPolicyDocumentRequest = getPolicyDocumentRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getPolicyDocument.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getPolicyDocumentResponse1
        ''' <summary>
        ''' Receives the getPolicyDocumentResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
        Public getPolicyDocumentResponse As getPolicyDocumentResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getPolicyDocumentResponse As getPolicyDocumentResponse)
            Me.getPolicyDocumentResponse = getPolicyDocumentResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getPriceCompanyData, in the ws namespace shared with prepareQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getPriceCompanyDataRequest1
        ''' <summary>
        ''' Sent as the getPriceCompanyDataRequest element, the only child of the SOAP body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getPriceCompanyDataRequest As getPriceCompanyDataRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the given body.
        ''' </summary>
        Public Sub New(ByVal getPriceCompanyDataRequest As getPriceCompanyDataRequest)
            Me.getPriceCompanyDataRequest = getPriceCompanyDataRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getPriceCompanyData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getPriceCompanyDataResponse1
        ''' <summary>
        ''' Holds the getPriceCompanyDataResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getPriceCompanyDataResponse As getPriceCompanyDataResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getPriceCompanyDataResponse As getPriceCompanyDataResponse)
            Me.getPriceCompanyDataResponse = getPriceCompanyDataResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for searchQuotations, in the ws namespace shared with
    ''' exportPoliciesDataGroupBy; it is the last pair of the 5 in that group.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class searchQuotationsRequest1
        ''' <summary>
        ''' Sent as the searchQuotationsRequest element; its local name comes from this field's
        ''' name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
        Public searchQuotationsRequest As searchQuotationsRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the search body.
        ''' </summary>
        Public Sub New(ByVal searchQuotationsRequest As searchQuotationsRequest)
            Me.searchQuotationsRequest = searchQuotationsRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of searchQuotations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class searchQuotationsResponse1
        ''' <summary>
        ''' Receives the searchQuotationsResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
        Public searchQuotationsResponse As searchQuotationsResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal searchQuotationsResponse As searchQuotationsResponse)
            Me.searchQuotationsResponse = searchQuotationsResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getPersonDescriptors, in the ws namespace shared with prepareQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getPersonDescriptorsRequest1
        ''' <summary>
        ''' Sent as the getPersonDescriptorsRequest element, with the same namespace on both
        ''' attributes.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getPersonDescriptorsRequest As getPersonDescriptorsRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the body object.
        ''' </summary>
        Public Sub New(ByVal getPersonDescriptorsRequest As getPersonDescriptorsRequest)
            Me.getPersonDescriptorsRequest = getPersonDescriptorsRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getPersonDescriptors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getPersonDescriptorsResponse1
        ''' <summary>
        ''' Holds the getPersonDescriptorsResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getPersonDescriptorsResponse As getPersonDescriptorsResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getPersonDescriptorsResponse As getPersonDescriptorsResponse)
            Me.getPersonDescriptorsResponse = getPersonDescriptorsResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getProductAndCompanyList, in the ws namespace shared with prepareQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getProductAndCompanyListRequest1
        ''' <summary>
        ''' Sent as the getProductAndCompanyListRequest element directly under the SOAP body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getProductAndCompanyListRequest As getProductAndCompanyListRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the list request body.
        ''' </summary>
        Public Sub New(ByVal getProductAndCompanyListRequest As getProductAndCompanyListRequest)
            Me.getProductAndCompanyListRequest = getProductAndCompanyListRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getProductAndCompanyList.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getProductAndCompanyListResponse1
        ''' <summary>
        ''' Receives the getProductAndCompanyListResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getProductAndCompanyListResponse As getProductAndCompanyListResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getProductAndCompanyListResponse As getProductAndCompanyListResponse)
            Me.getProductAndCompanyListResponse = getProductAndCompanyListResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getProductList, in the ws namespace shared with prepareQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getProductListRequest1
        ''' <summary>
        ''' Sent as the getProductListRequest element; its local name comes from this field's name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getProductListRequest As getProductListRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the given body.
        ''' </summary>
        Public Sub New(ByVal getProductListRequest As getProductListRequest)
            Me.getProductListRequest = getProductListRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getProductList.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getProductListResponse1
        ''' <summary>
        ''' Holds the getProductListResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getProductListResponse As getProductListResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getProductListResponse As getProductListResponse)
            Me.getProductListResponse = getProductListResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getTownsFromPostalCode, in the ws namespace shared with prepareQuote,
    ''' not the car namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getTownsFromPostalCodeRequest1
        ''' <summary>
        ''' Sent as the getTownsFromPostalCodeRequest element, with the same namespace on both
        ''' attributes.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getTownsFromPostalCodeRequest As getTownsFromPostalCodeRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the lookup body.
        ''' </summary>
        Public Sub New(ByVal getTownsFromPostalCodeRequest As getTownsFromPostalCodeRequest)
            Me.getTownsFromPostalCodeRequest = getTownsFromPostalCodeRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getTownsFromPostalCode.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getTownsFromPostalCodeResponse1
        ''' <summary>
        ''' Receives the getTownsFromPostalCodeResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getTownsFromPostalCodeResponse As getTownsFromPostalCodeResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getTownsFromPostalCodeResponse As getTownsFromPostalCodeResponse)
            Me.getTownsFromPostalCodeResponse = getTownsFromPostalCodeResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getSignedContract, in the sign namespace shared with createContract.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getSignedContractRequest1
        ''' <summary>
        ''' Sent as the getSignedContractRequest element in the sign namespace, the only child of
        ''' the SOAP body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>
        Public getSignedContractRequest As getSignedContractRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the given body.
        ''' </summary>
        Public Sub New(ByVal getSignedContractRequest As getSignedContractRequest)
            Me.getSignedContractRequest = getSignedContractRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getSignedContract, in the sign namespace like its request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getSignedContractResponse1
        ''' <summary>
        ''' Holds the getSignedContractResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>
        Public getSignedContractResponse As getSignedContractResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getSignedContractResponse As getSignedContractResponse)
            Me.getSignedContractResponse = getSignedContractResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for preissue, in the ws namespace shared with prepareQuote and issue.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class preissueRequest1
        ''' <summary>
        ''' Sent as the preissueRequest element; the lower-case i in the field name is carried into
        ''' the element name exactly as written.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public preissueRequest As preissueRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the preissue body.
        ''' </summary>
        Public Sub New(ByVal preissueRequest As preissueRequest)
            Me.preissueRequest = preissueRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of preissue.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class preissueResponse1
        ''' <summary>
        ''' Receives the preissueResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public preissueResponse As preissueResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal preissueResponse As preissueResponse)
            Me.preissueResponse = preissueResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getInsuranceTypes, in the ws namespace shared with prepareQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getInsuranceTypesRequest1
        ''' <summary>
        ''' Sent as the getInsuranceTypesRequest element, with the same namespace on both
        ''' attributes.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getInsuranceTypesRequest As getInsuranceTypesRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the given body.
        ''' </summary>
        Public Sub New(ByVal getInsuranceTypesRequest As getInsuranceTypesRequest)
            Me.getInsuranceTypesRequest = getInsuranceTypesRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getInsuranceTypes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getInsuranceTypesResponse1
        ''' <summary>
        ''' Holds the getInsuranceTypesResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getInsuranceTypesResponse As getInsuranceTypesResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getInsuranceTypesResponse As getInsuranceTypesResponse)
            Me.getInsuranceTypesResponse = getInsuranceTypesResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getContractsState, the third pair in the sign namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getContractsStateRequest1
        ''' <summary>
        ''' Sent as the getContractsStateRequest element in the sign namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>
        Public getContractsStateRequest As getContractsStateRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the state request body.
        ''' </summary>
        Public Sub New(ByVal getContractsStateRequest As getContractsStateRequest)
            Me.getContractsStateRequest = getContractsStateRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getContractsState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getContractsStateResponse1
        ''' <summary>
        ''' Receives the getContractsStateResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>
        Public getContractsStateResponse As getContractsStateResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getContractsStateResponse As getContractsStateResponse)
            Me.getContractsStateResponse = getContractsStateResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getProductCompanyTuningsDefaultValues, in the ws namespace shared with
    ''' prepareQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getProductCompanyTuningsDefaultValuesRequest1
        ''' <summary>
        ''' Sent as the getProductCompanyTuningsDefaultValuesRequest element, distinct from the
        ''' getProductCompanyTuningsValuesRequest element higher up.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getProductCompanyTuningsDefaultValuesRequest As getProductCompanyTuningsDefaultValuesRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the given body.
        ''' </summary>
        Public Sub New(ByVal getProductCompanyTuningsDefaultValuesRequest As getProductCompanyTuningsDefaultValuesRequest)
            Me.getProductCompanyTuningsDefaultValuesRequest = getProductCompanyTuningsDefaultValuesRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getProductCompanyTuningsDefaultValues.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getProductCompanyTuningsDefaultValuesResponse1
        ''' <summary>
        ''' Holds the getProductCompanyTuningsDefaultValuesResponse element read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public getProductCompanyTuningsDefaultValuesResponse As getProductCompanyTuningsDefaultValuesResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal getProductCompanyTuningsDefaultValuesResponse As getProductCompanyTuningsDefaultValuesResponse)
            Me.getProductCompanyTuningsDefaultValuesResponse = getProductCompanyTuningsDefaultValuesResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for projectReport, in the ws namespace shared with prepareQuote.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class projectReportRequest1
        ''' <summary>
        ''' Sent as the projectReportRequest element directly under the SOAP body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public projectReportRequest As projectReportRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Wraps the report request body.
        ''' </summary>
        Public Sub New(ByVal projectReportRequest As projectReportRequest)
            Me.projectReportRequest = projectReportRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of projectReport.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class projectReportResponse1
        ''' <summary>
        ''' Receives the projectReportResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
        Public projectReportResponse As projectReportResponse

        Public Sub New()
        End Sub

        Public Sub New(ByVal projectReportResponse As projectReportResponse)
            Me.projectReportResponse = projectReportResponse
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for getModels, the last of the 12 pairs in the car namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getModelsRequest1
        ''' <summary>
        ''' Sent as the getModelsRequest element, which is distinct from getModelsFilterRequest in
        ''' the same namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getModelsRequest As getModelsRequest

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the given body.
        ''' </summary>
        Public Sub New(ByVal getModelsRequest As getModelsRequest)
            Me.getModelsRequest = getModelsRequest
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract of getModels, in the car namespace like its request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getModelsResponse1
        ''' <summary>
        ''' Holds the getModelsResponse element read from the reply; both attributes carry the same
        ''' namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0),
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
        Public getModelsResponse As getModelsResponse

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Builds a reply contract around an existing getModelsResponse body.
        ''' </summary>
        Public Sub New(ByVal getModelsResponse As getModelsResponse)
            Me.getModelsResponse = getModelsResponse
        End Sub
    End Class

End Namespace

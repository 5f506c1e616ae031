' These classes are the XML-serializable message shapes for a SOAP service's operations. Each
' request type carries the input elements for one call, and each response type holds either an
' error string or a typed result in a single Item property. Requests derive from ApiRequest and
' responses from ApiResponse, and their setters call the base class's RaisePropertyChanged; the
' nested result types implement INotifyPropertyChanged themselves. XmlSerializer does all reading
' and writing, using the Order values to fix element sequence and the attribute names to map XML
' elements to properties.
Option Strict On
Option Explicit On


Namespace RSAvant2
    
    ''' <summary>
    ''' Request for one signed contract. AnonymousType means its shape comes from an element's
    ''' inline schema type, and it sits in a different XML namespace from the preissue and
    ''' insurance-type messages.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>  _
    Public Class getSignedContractRequest
        Inherits ApiRequest
        
        ''' <summary>
        ''' Held as String, while ContractStateResult carries contractId as Integer, so an id taken
        ''' from a state result must be converted to text before it is assigned here.
        ''' </summary>
        Private contractIdField As String
        
        ''' <summary>
        ''' The setter calls RaisePropertyChanged from the base class after storing the value, on
        ''' every assignment, including one that repeats the current value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property contractId() As String
            Get
                Return Me.contractIdField
            End Get
            Set
                Me.contractIdField = value
                Me.RaisePropertyChanged("contractId")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response to a preissue call. It carries no fields of its own beyond Item, plus whatever
    ''' ApiResponse adds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class preissueResponse
        Inherits ApiResponse
        
        ''' <summary>
        ''' One field for two outcomes. On reading, the element name decides the runtime type: an
        ''' "error" element yields a String and a "result" element yields a PreissuanceResult.
        ''' Callers must test the type before casting.
        ''' </summary>
        Private itemField As Object
        
        ''' <summary>
        ''' On writing, XmlSerializer picks the element name from the runtime type of Item, so a
        ''' String is written as "error" and a PreissuanceResult as "result". Any other type makes
        ''' serialization throw an InvalidOperationException. Both attributes share Order 0 because
        ''' they form a single choice slot.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("result", GetType(PreissuanceResult), Order:=0)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A named, non-anonymous schema type that other messages can reuse. It declares its own
    ''' PropertyChanged event instead of inheriting one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class PreissuanceResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Integer is a value type with no companion Specified flag, so this element is always
        ''' written; an instance never set sends 0 rather than omitting it.
        ''' </summary>
        Private preissuanceIdField As Integer
        
        Private mainProductResultField As ProductResult
        
        Private complementaryProductResultsField() As ProductResult
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property preissuanceId() As Integer
            Get
                Return Me.preissuanceIdField
            End Get
            Set
                Me.preissuanceIdField = value
                Me.RaisePropertyChanged("preissuanceId")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places this element after preissuanceId and before the complementary list.
        ''' XmlSerializer writes, and expects to read, the elements in that sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property mainProductResult() As ProductResult
            Get
                Return Me.mainProductResultField
            End Get
            Set
                Me.mainProductResultField = value
                Me.RaisePropertyChanged("mainProductResult")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlArray wraps the items in one complementaryProductResults element, with one
        ''' complementaryProductResult child each. IsNullable false drops Nothing entries instead of
        ''' writing them as nil, and a Nothing array writes no wrapper at all.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute("complementaryProductResult", IsNullable:=false)>  _
        Public Property complementaryProductResults() As ProductResult()
            Get
                Return Me.complementaryProductResultsField
            End Get
            Set
                Me.complementaryProductResultsField = value
                Me.RaisePropertyChanged("complementaryProductResults")
            End Set
        End Property
        
        ''' <summary>
        ''' PropertyChangedEvent, read in RaisePropertyChanged, is the hidden backing delegate that
        ''' VB creates for this event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The handler is copied to a local before the Nothing test, so a listener removed on
        ''' another thread between the test and the call cannot leave a null delegate to invoke.
        ''' With no listeners attached the call does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class getInsuranceTypesRequest
        Inherits ApiRequest
        
        ''' <summary>
        ''' The property is bracketed because alias is a VB keyword. The XML element name and the
        ''' change-notification string both stay plain "alias".
        ''' </summary>
        Private aliasField As UserIdentification
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property [alias]() As UserIdentification
            Get
                Return Me.aliasField
            End Get
            Set
                Me.aliasField = value
                Me.RaisePropertyChanged("alias")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response listing insurance types, with the same error-or-result shape as preissueResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class getInsuranceTypesResponse
        Inherits ApiResponse
        
        ''' <summary>
        ''' An "error" element deserializes to String and a "products" element to
        ''' ProductCommercialApiList. When writing, the element name follows whichever of those two
        ''' types Item holds.
        ''' </summary>
        Private itemField As Object
        
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("products", GetType(ProductCommercialApiList), Order:=0)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class ProductCommercialApiList
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' XmlElement on an array, with no XmlArray, writes each entry as a repeated "product"
        ''' element directly inside the list, with no wrapper. For example, three entries give three
        ''' sibling product elements, and an empty or Nothing array writes none.
        ''' </summary>
        Private productField() As ProductCommercialApiSupport
        
        <System.Xml.Serialization.XmlElementAttribute("product", Order:=0)>  _
        Public Property product() As ProductCommercialApiSupport()
            Get
                Return Me.productField
            End Get
            Set
                Me.productField = value
                Me.RaisePropertyChanged("product")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class ProductCommercialApiSupport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Value type, so a product read from XML without a code element keeps the default 0.
        ''' </summary>
        Private codeField As Integer
        
        Private nameField As String
        
        ''' <summary>
        ''' There is no XmlElement or Order here, so the elements take the property names code and
        ''' name and follow declaration order. Adding Order to only one of the two would make
        ''' XmlSerializer reject the type, because it requires Order on all such members or on none.
        ''' </summary>
        Public Property code() As Integer
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
                Me.RaisePropertyChanged("code")
            End Set
        End Property
        
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The string passed in must match the property name exactly, since listeners that filter
        ''' on PropertyName compare against these literals.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Batch state query in the same XML namespace as getSignedContractRequest, taking numeric ids
    ''' rather than the string id used there.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>  _
    Public Class getContractsStateRequest
        Inherits ApiRequest
        
        ''' <summary>
        ''' Each Integer becomes a contractId child inside a contractList wrapper. For example, an
        ''' array {5, 9} writes a contractList holding two contractId elements.
        ''' </summary>
        Private contractListField() As Integer
        
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("contractId", IsNullable:=false)>  _
        Public Property contractList() As Integer()
            Get
                Return Me.contractListField
            End Get
            Set
                Me.contractListField = value
                Me.RaisePropertyChanged("contractList")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>  _
    Public Class getContractsStateResponse
        Inherits ApiResponse
        
        ''' <summary>
        ''' Same choice pattern as the other responses. The attribute listing order does not matter;
        ''' the mapping runs by element name on reading and by runtime type on writing.
        ''' </summary>
        Private itemField As Object
        
        <System.Xml.Serialization.XmlElementAttribute("contractsResultList", GetType(ContractsResultList), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=0)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>  _
    Public Class ContractsResultList
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Written as repeated contractResult elements directly under this list. Each entry carries
        ''' its own contractId, so a result can be matched to a requested id through that field.
        ''' </summary>
        Private contractResultField() As ContractStateResult
        
        <System.Xml.Serialization.XmlElementAttribute("contractResult", Order:=0)>  _
        Public Property contractResult() As ContractStateResult()
            Get
                Return Me.contractResultField
            End Get
            Set
                Me.contractResultField = value
                Me.RaisePropertyChanged("contractResult")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>  _
    Public Class ContractStateResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Both ids are Integers that are always serialized, so a missing element on reading leaves
        ''' 0 rather than Nothing.
        ''' </summary>
        Private contractIdField As Integer
        
        Private contractStateIdField As Integer
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property contractId() As Integer
            Get
                Return Me.contractIdField
            End Get
            Set
                Me.contractIdField = value
                Me.RaisePropertyChanged("contractId")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 keeps the state id after contractId in the XML, matching the sequence the
        ''' serializer expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property contractStateId() As Integer
            Get
                Return Me.contractStateIdField
            End Get
            Set
                Me.contractStateIdField = value
                Me.RaisePropertyChanged("contractStateId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for default tuning values. It combines a user identification, an insurance type id
    ''' and a stage, written in Order 0, 1 and 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class getProductCompanyTuningsDefaultValuesRequest
        Inherits ApiRequest
        
        Private aliasField As UserIdentification
        
        ''' <summary>
        ''' Always written because it is an Integer; leaving it unset sends 0 as the insurance type.
        ''' </summary>
        Private insuranceTypeIdField As Integer
        
        ''' <summary>
        ''' Serialized last, after alias and insuranceTypeId, according to Order 2.
        ''' </summary>
        Private stageField As Stage
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property [alias]() As UserIdentification
            Get
                Return Me.aliasField
            End Get
            Set
                Me.aliasField = value
                Me.RaisePropertyChanged("alias")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property insuranceTypeId() As Integer
            Get
                Return Me.insuranceTypeIdField
            End Get
            Set
                Me.insuranceTypeIdField = value
                Me.RaisePropertyChanged("insuranceTypeId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property stage() As Stage
            Get
                Return Me.stageField
            End Get
            Set
                Me.stageField = value
                Me.RaisePropertyChanged("stage")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response to the tuning-defaults request. It follows the same single-slot error-or-result
    ''' convention as every other response here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class getProductCompanyTuningsDefaultValuesResponse
        Inherits ApiResponse
        
        ''' <summary>
        ''' On reading, an "error" element becomes a String and a "tunings" element a TuningList.
        ''' Writing any other type into Item fails at serialization, as with the other choice
        ''' properties.
        ''' </summary>
        Private itemField As Object
        
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("tunings", GetType(TuningList), Order:=0)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
    End Class
    
End Namespace

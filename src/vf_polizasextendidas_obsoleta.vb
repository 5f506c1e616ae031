' Maps one row of a wide policy view to an Entity Framework ObjectContext entity that
' DataContractSerializer and binary formatters can also serialize. A shared factory builds a
' detached instance from the nine key values, and every other column is filled later through its
' own property. Each setter wraps the field write in a
' ReportPropertyChanging/ReportPropertyChanged pair named after the property, which is how an
' attached context learns of edits. Key setters add an inequality guard that non-key setters lack.
' Descriptive text such as company, branch, agent and policyholder data sits beside the matching
' ids, and no code links the two.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' One row of the widened policy view, mapped by Entity Framework's ObjectContext. The
''' NamespaceName and Name in EdmEntityType must match the conceptual model, so renaming the
''' class alone does not break the mapping, but changing the attribute does. IsReference on
''' DataContract makes the serializer keep shared references: an instance reached twice in one
''' graph is written once and read back as a single object.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="vf_polizasextendidas_obsoleta")>
<DataContract(IsReference:=True)>
Public Class vf_polizasextendidas_obsoleta
	Inherits EntityObject

       ''' <summary>
       ''' Fills only the nine members that are not nullable, which are also the nine parts of the
       ''' entity key. Every other property keeps its default: Nothing for strings and Nullable
       ''' members. The new instance is not attached to any context, so the change reports raised
       ''' here are not tracked.
       ''' </summary>
       Public Shared Function Createvf_polizasextendidas_obsoleta(idPoliza As Integer, fechaEfecto As Date, fechaVencimiento As Date, idCompania As Integer, idRamo As Integer, idAgente As Integer, numeroSuplemento As Integer, rechazoSuplemento As Boolean, oficina As String) As vf_polizasextendidas_obsoleta
           ' A value equal to the field default skips the key setter's guard and raises no
           ' report. For example, idPoliza 0 or rechazoSuplemento False leaves the field
           ' untouched, and the result is the same.
           Dim vf_polizasextendidas_obsoleta As New vf_polizasextendidas_obsoleta()
           ' Each assignment goes through the public setter rather than the field, so it meets the
           ' same guard and SetValidValue call as any later edit. The nine lines can run in any
           ' order, because no setter reads a member other than its own.
           vf_polizasextendidas_obsoleta.idPoliza = idPoliza
           ' Any time part of fechaEfecto is kept and becomes part of the key. For example, 1
           ' March at 00:00 and 1 March at 09:30 produce two different keys for otherwise equal
           ' rows.
           vf_polizasextendidas_obsoleta.FechaEfecto = fechaEfecto
           ' Nothing here compares this date with FechaEfecto. A due date earlier than the
           ' effective date is stored as given.
           vf_polizasextendidas_obsoleta.FechaVencimiento = fechaVencimiento
           ' The factory takes the company id only. The Compania and CodigoCia text columns stay
           ' Nothing until they are assigned separately.
           vf_polizasextendidas_obsoleta.idCompania = idCompania
           ' As with idCompania, the Ramo and FamiliaRamo texts are not filled from this id and
           ' stay Nothing on the new instance.
           vf_polizasextendidas_obsoleta.idRamo = idRamo
           ' Only idAgente is required. idSubAgente and the agent text columns keep their Nothing
           ' default after the factory returns.
           vf_polizasextendidas_obsoleta.idAgente = idAgente
           ' A supplement number of 0 equals the field default, so this assignment raises no
           ' report on a fresh instance. The stored value is 0 either way.
           vf_polizasextendidas_obsoleta.NumeroSuplemento = numeroSuplemento
           ' Passing True raises the Changing/Changed pair exactly once. Passing False leaves the
           ' field untouched because it already holds False.
           vf_polizasextendidas_obsoleta.RechazoSuplemento = rechazoSuplemento
           ' This is the one factory argument whose setter calls SetValidValue with False for
           ' nullability. It is also the only one compared as a String in its guard, which changes
           ' how Nothing and empty text behave (see the Oficina setter).
           vf_polizasextendidas_obsoleta.Oficina = oficina
           ' The instance is returned detached. Adding it to a context puts it in the Added state,
           ' which is the only state in which its key members may still be changed.
           Return vf_polizasextendidas_obsoleta
       End Function

       ''' <summary>
       ''' The key is composite over idPoliza, FechaEfecto, FechaVencimiento, idCompania, idRamo,
       ''' idAgente, NumeroSuplemento, RechazoSuplemento and Oficina. Two rows are the same entity
       ''' only when all nine match. Once the object is attached and not in the Added state, Entity
       ''' Framework refuses a change to any of these members.
       ''' </summary>
       <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
       <DataMember()>
       Public Property idPoliza As Integer
           Get
               ' Getters only read the backing field and raise no reports, so reading a key member
               ' never affects change tracking.
               Return _idPoliza
           End Get
           Set(value As Integer)
               ' Key setters act only on a real change. This lets code re-assign the current
               ' value to a tracked entity without raising the key-change error. It also means an
               ' equal assignment never marks the member modified.
               If _idPoliza <> value Then
                   ' Changing must come before the field is written and Changed after it, with
                   ' the same member name. The context reads the original value on Changing. A
                   ' Changed without a matching Changing makes the context throw.
                   ReportPropertyChanging("idPoliza")
                   ' For value types this returns the value as given, so no range check applies.
                   ' Any Integer, including 0 and negatives, is stored.
                   _idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
                   ReportPropertyChanged("idPoliza")
               End If
           End Set
       End Property
       ''' <summary>
       ''' Backing field that Entity Framework's change notifications refer to by the property
       ''' name. The string passed to the Report calls must stay equal to "idPoliza", or the
       ''' context cannot match it to the model member.
       ''' </summary>
       Private _idPoliza As Integer

       ''' <summary>
       ''' FechaAlta is neither a key member nor required. A loaded row may hold Nothing here, so
       ''' callers check HasValue before reading Value.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property FechaAlta As Nullable(Of Date)
           Get
               ' The getter hands back the Nullable as stored, so an unset date stays Nothing. It
               ' is never turned into Date.MinValue here.
               Return _FechaAlta
           End Get
           Set(value As Nullable(Of Date))
               ' Non-key setters have no equality guard. Every assignment, even of the value
               ' already held, raises the Changing/Changed pair and reaches the context as a
               ' change.
               ReportPropertyChanging("FechaAlta")
               ' Nothing is accepted and stored as is. The column is nullable in the model, so
               ' "no date" is Nothing, not Date.MinValue.
               _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
               ReportPropertyChanged("FechaAlta")
           End Set
       End Property
       ''' <summary>
       ''' The class is marked Serializable, so a binary formatter copies private fields like this
       ''' one directly and no setter or change report runs when a copy is read back.
       ''' DataContractSerializer instead goes through the DataMember property setter.
       ''' </summary>
       Private _FechaAlta As Nullable(Of Date)

       ''' <summary>
       ''' The send and receive dates are separate nullable columns. No setter orders them, so a
       ''' receive date earlier than the send date is accepted.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property FechaEnvioCompania As Nullable(Of Date)
           Get
               Return _FechaEnvioCompania
           End Get
           Set(value As Nullable(Of Date))
               ReportPropertyChanging("FechaEnvioCompania")
               ' Because this setter has no guard, writing back the date it already holds still
               ' counts as an edit for an attached context.
               _FechaEnvioCompania = StructuralObject.SetValidValue(value, "FechaEnvioCompania")
               ReportPropertyChanged("FechaEnvioCompania")
           End Set
       End Property
       Private _FechaEnvioCompania As Nullable(Of Date)

       ''' <summary>
       ''' NumeroPoliza is a text column separate from the integer idPoliza and is not part of the
       ''' key. Two rows with different idPoliza values may carry the same NumeroPoliza.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property NumeroPoliza As String
           Get
               Return _NumeroPoliza
           End Get
           Set(value As String)
               ReportPropertyChanging("NumeroPoliza")
               ' True marks the string as nullable, so Nothing is stored without error. The same
               ' applies to every other string member except Oficina.
               _NumeroPoliza = StructuralObject.SetValidValue(value, True, "NumeroPoliza")
               ReportPropertyChanged("NumeroPoliza")
           End Set
       End Property
       ''' <summary>
       ''' An empty string and Nothing are kept as two different stored values, because
       ''' SetValidValue with True passes both through unchanged.
       ''' </summary>
       Private _NumeroPoliza As String

       <EdmScalarProperty()>
       <DataMember()>
       Public Property FechaReciboCompania As Nullable(Of Date)
           Get
               Return _FechaReciboCompania
           End Get
           Set(value As Nullable(Of Date))
               ReportPropertyChanging("FechaReciboCompania")
               _FechaReciboCompania = StructuralObject.SetValidValue(value, "FechaReciboCompania")
               ReportPropertyChanged("FechaReciboCompania")
           End Set
       End Property
       Private _FechaReciboCompania As Nullable(Of Date)

       ''' <summary>
       ''' As a non-nullable Date key, an instance built without the factory holds Date.MinValue
       ''' here. That value becomes part of the key if the object is attached unchanged.
       ''' </summary>
       <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
       <DataMember()>
       Public Property FechaEfecto As Date
           Get
               ' A Date key that was never set returns Date.MinValue from this getter, not
               ' Nothing. The model declares the member not nullable.
               Return _FechaEfecto
           End Get
           Set(value As Date)
               ' Date comparison includes the time part. A value with the same day but a
               ' different time counts as a change and, on a tracked entity, hits the key-change
               ' rule.
               If _FechaEfecto <> value Then
                   ReportPropertyChanging("FechaEfecto")
                   _FechaEfecto = StructuralObject.SetValidValue(value, "FechaEfecto")
                   ReportPropertyChanged("FechaEfecto")
               End If
           End Set
       End Property
       Private _FechaEfecto As Date

       ''' <summary>
       ''' This key member is guarded and stored in the same way as FechaEfecto. Any time part
       ''' counts toward equality, both in the guard and in the key.
       ''' </summary>
       <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
       <DataMember()>
       Public Property FechaVencimiento As Date
           Get
               Return _FechaVencimiento
           End Get
           Set(value As Date)
               If _FechaVencimiento <> value Then
                   ReportPropertyChanging("FechaVencimiento")
                   _FechaVencimiento = StructuralObject.SetValidValue(value, "FechaVencimiento")
                   ReportPropertyChanged("FechaVencimiento")
               End If
           End Set
       End Property
       Private _FechaVencimiento As Date

       ''' <summary>
       ''' The integer guard compares the old and new ids directly. Writing back the same idCompania
       ''' on a tracked, unchanged entity raises nothing and leaves the entity Unchanged.
       ''' </summary>
       <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
       <DataMember()>
       Public Property idCompania As Integer
           Get
               Return _idCompania
           End Get
           Set(value As Integer)
               If _idCompania <> value Then
                   ReportPropertyChanging("idCompania")
                   _idCompania = StructuralObject.SetValidValue(value, "idCompania")
                   ReportPropertyChanged("idCompania")
               End If
           End Set
       End Property
       Private _idCompania As Integer

       ''' <summary>
       ''' The branch id is part of the nine-member key, so the same policy under two idRamo values
       ''' loads as two separate entities.
       ''' </summary>
       <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
       <DataMember()>
       Public Property idRamo As Integer
           Get
               Return _idRamo
           End Get
           Set(value As Integer)
               If _idRamo <> value Then
                   ReportPropertyChanging("idRamo")
                   _idRamo = StructuralObject.SetValidValue(value, "idRamo")
                   ReportPropertyChanged("idRamo")
               End If
           End Set
       End Property
       Private _idRamo As Integer

       ''' <summary>
       ''' idAgente is required and part of the key. The nullable idSubAgente next to it plays no
       ''' part in identity.
       ''' </summary>
       <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
       <DataMember()>
       Public Property idAgente As Integer
           Get
               Return _idAgente
           End Get
           Set(value As Integer)
               If _idAgente <> value Then
                   ReportPropertyChanging("idAgente")
                   _idAgente = StructuralObject.SetValidValue(value, "idAgente")
                   ReportPropertyChanged("idAgente")
               End If
           End Set
       End Property
       Private _idAgente As Integer

       ''' <summary>
       ''' Nullable, unlike idAgente. A policy row may have no sub-agent, and callers must test
       ''' HasValue before reading Value.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property idSubAgente As Nullable(Of Integer)
           Get
               Return _idSubAgente
           End Get
           Set(value As Nullable(Of Integer))
               ' No guard applies here. Setting Nothing over Nothing still sends the
               ' Changing/Changed pair.
               ReportPropertyChanging("idSubAgente")
               _idSubAgente = StructuralObject.SetValidValue(value, "idSubAgente")
               ReportPropertyChanged("idSubAgente")
           End Set
       End Property
       Private _idSubAgente As Nullable(Of Integer)

       ''' <summary>
       ''' idTipoCobro and idTipoPago are independent nullable columns. Assigning one never touches
       ''' the other.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property idTipoCobro As Nullable(Of Integer)
           Get
               Return _idTipoCobro
           End Get
           Set(value As Nullable(Of Integer))
               ReportPropertyChanging("idTipoCobro")
               _idTipoCobro = StructuralObject.SetValidValue(value, "idTipoCobro")
               ReportPropertyChanged("idTipoCobro")
           End Set
       End Property
       Private _idTipoCobro As Nullable(Of Integer)

       ''' <summary>
       ''' Matricula is free text with only the nullable check. No format or length is enforced in
       ''' this class.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property Matricula As String
           Get
               Return _Matricula
           End Get
           Set(value As String)
               ReportPropertyChanging("Matricula")
               _Matricula = StructuralObject.SetValidValue(value, True, "Matricula")
               ReportPropertyChanged("Matricula")
           End Set
       End Property
       Private _Matricula As String

       ''' <summary>
       ''' idModelo is a nullable integer with no guard. Nothing means no value, which is distinct
       ''' from 0.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property idModelo As Nullable(Of Integer)
           Get
               Return _idModelo
           End Get
           Set(value As Nullable(Of Integer))
               ReportPropertyChanging("idModelo")
               _idModelo = StructuralObject.SetValidValue(value, "idModelo")
               ReportPropertyChanged("idModelo")
           End Set
       End Property
       Private _idModelo As Nullable(Of Integer)

       ''' <summary>
       ''' Because NumeroSuplemento is a key part, each supplement of a policy is its own entity.
       ''' For example, idPoliza 10 with NumeroSuplemento 0 and with 1 are two objects even when the
       ''' other seven key values match.
       ''' </summary>
       <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
       <DataMember()>
       Public Property NumeroSuplemento As Integer
           Get
               Return _NumeroSuplemento
           End Get
           Set(value As Integer)
               If _NumeroSuplemento <> value Then
                   ReportPropertyChanging("NumeroSuplemento")
                   _NumeroSuplemento = StructuralObject.SetValidValue(value, "NumeroSuplemento")
                   ReportPropertyChanged("NumeroSuplemento")
               End If
           End Set
       End Property
       Private _NumeroSuplemento As Integer

       ''' <summary>
       ''' idUsuario holds the id. The Usuario text further down is a separate column, and neither
       ''' setter updates the other.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property idUsuario As Nullable(Of Integer)
           Get
               Return _idUsuario
           End Get
           Set(value As Nullable(Of Integer))
               ReportPropertyChanging("idUsuario")
               _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
               ReportPropertyChanged("idUsuario")
           End Set
       End Property
       Private _idUsuario As Nullable(Of Integer)

       ''' <summary>
       ''' FechaBaja, idCausaBaja and the CausaBaja text are set independently. A date with no
       ''' cause, or a cause with no date, is stored without complaint.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property FechaBaja As Nullable(Of Date)
           Get
               Return _FechaBaja
           End Get
           Set(value As Nullable(Of Date))
               ReportPropertyChanging("FechaBaja")
               _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
               ReportPropertyChanged("FechaBaja")
           End Set
       End Property
       Private _FechaBaja As Nullable(Of Date)

       <EdmScalarProperty()>
       <DataMember()>
       Public Property idCausaBaja As Nullable(Of Integer)
           Get
               Return _idCausaBaja
           End Get
           Set(value As Nullable(Of Integer))
               ReportPropertyChanging("idCausaBaja")
               _idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
               ReportPropertyChanged("idCausaBaja")
           End Set
       End Property
       Private _idCausaBaja As Nullable(Of Integer)

       ''' <summary>
       ''' FechaIncorporacionPropuesta is a nullable date with the plain Changing/Changed pattern
       ''' and no equality check.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property FechaIncorporacionPropuesta As Nullable(Of Date)
           Get
               Return _FechaIncorporacionPropuesta
           End Get
           Set(value As Nullable(Of Date))
               ReportPropertyChanging("FechaIncorporacionPropuesta")
               _FechaIncorporacionPropuesta = StructuralObject.SetValidValue(value, "FechaIncorporacionPropuesta")
               ReportPropertyChanged("FechaIncorporacionPropuesta")
           End Set
       End Property
       Private _FechaIncorporacionPropuesta As Nullable(Of Date)

       ''' <summary>
       ''' A Boolean part of the key. The same idPoliza and the same dates can exist twice, once
       ''' with True and once with False, and still count as two distinct entities.
       ''' </summary>
       <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
       <DataMember()>
       Public Property RechazoSuplemento As Boolean
           Get
               Return _RechazoSuplemento
           End Get
           Set(value As Boolean)
               ' The Boolean guard raises reports only when the value actually flips between True
               ' and False.
               If _RechazoSuplemento <> value Then
                   ReportPropertyChanging("RechazoSuplemento")
                   _RechazoSuplemento = StructuralObject.SetValidValue(value, "RechazoSuplemento")
                   ReportPropertyChanged("RechazoSuplemento")
               End If
           End Set
       End Property
       Private _RechazoSuplemento As Boolean

       ''' <summary>
       ''' idMultitarificador is a nullable id with no guard. Every assignment, including Nothing,
       ''' is reported.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property idMultitarificador As Nullable(Of Integer)
           Get
               Return _idMultitarificador
           End Get
           Set(value As Nullable(Of Integer))
               ReportPropertyChanging("idMultitarificador")
               _idMultitarificador = StructuralObject.SetValidValue(value, "idMultitarificador")
               ReportPropertyChanged("idMultitarificador")
           End Set
       End Property
       Private _idMultitarificador As Nullable(Of Integer)

       ''' <summary>
       ''' BienesAsegurados, Coberturas, Garantias and Observaciones use the nullable string
       ''' overload, which checks only for Nothing. No length limit is applied before the value is
       ''' stored.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property BienesAsegurados As String
           Get
               Return _BienesAsegurados
           End Get
           Set(value As String)
               ReportPropertyChanging("BienesAsegurados")
               _BienesAsegurados = StructuralObject.SetValidValue(value, True, "BienesAsegurados")
               ReportPropertyChanged("BienesAsegurados")
           End Set
       End Property
       Private _BienesAsegurados As String

       <EdmScalarProperty()>
       <DataMember()>
       Public Property Coberturas As String
           Get
               Return _Coberturas
           End Get
           Set(value As String)
               ReportPropertyChanging("Coberturas")
               _Coberturas = StructuralObject.SetValidValue(value, True, "Coberturas")
               ReportPropertyChanged("Coberturas")
           End Set
       End Property
       Private _Coberturas As String

       <EdmScalarProperty()>
       <DataMember()>
       Public Property Garantias As String
           Get
               Return _Garantias
           End Get
           Set(value As String)
               ReportPropertyChanging("Garantias")
               _Garantias = StructuralObject.SetValidValue(value, True, "Garantias")
               ReportPropertyChanged("Garantias")
           End Set
       End Property
       Private _Garantias As String

       <EdmScalarProperty()>
       <DataMember()>
       Public Property Observaciones As String
           Get
               Return _Observaciones
           End Get
           Set(value As String)
               ReportPropertyChanging("Observaciones")
               _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
               ReportPropertyChanged("Observaciones")
           End Set
       End Property
       Private _Observaciones As String

       ''' <summary>
       ''' idTipoPago holds the id. The TipoPago text column is set on its own, so the two can
       ''' disagree.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property idTipoPago As Nullable(Of Integer)
           Get
               Return _idTipoPago
           End Get
           Set(value As Nullable(Of Integer))
               ReportPropertyChanging("idTipoPago")
               _idTipoPago = StructuralObject.SetValidValue(value, "idTipoPago")
               ReportPropertyChanged("idTipoPago")
           End Set
       End Property
       Private _idTipoPago As Nullable(Of Integer)

       ''' <summary>
       ''' FechaMandato is a nullable date. Clearing it means assigning Nothing, which is reported
       ''' like any other value.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property FechaMandato As Nullable(Of Date)
           Get
               Return _FechaMandato
           End Get
           Set(value As Nullable(Of Date))
               ReportPropertyChanging("FechaMandato")
               _FechaMandato = StructuralObject.SetValidValue(value, "FechaMandato")
               ReportPropertyChanged("FechaMandato")
           End Set
       End Property
       Private _FechaMandato As Nullable(Of Date)

       ''' <summary>
       ''' NumeroDirectorio is a nullable integer. Nothing and 0 are kept as different values.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property NumeroDirectorio As Nullable(Of Integer)
           Get
               Return _NumeroDirectorio
           End Get
           Set(value As Nullable(Of Integer))
               ReportPropertyChanging("NumeroDirectorio")
               _NumeroDirectorio = StructuralObject.SetValidValue(value, "NumeroDirectorio")
               ReportPropertyChanged("NumeroDirectorio")
           End Set
       End Property
       Private _NumeroDirectorio As Nullable(Of Integer)

       ''' <summary>
       ''' The IBAN is held as plain text. The setter checks neither format nor checksum, so any
       ''' string, including an empty one, is stored.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property IBAN As String
           Get
               Return _IBAN
           End Get
           Set(value As String)
               ReportPropertyChanging("IBAN")
               _IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
               ReportPropertyChanged("IBAN")
           End Set
       End Property
       Private _IBAN As String

       ''' <summary>
       ''' The supplement description is nullable text, while NumeroSuplemento is a required key
       ''' member. A row can therefore have a supplement number and no description.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property DescripcionSuplemento As String
           Get
               Return _DescripcionSuplemento
           End Get
           Set(value As String)
               ReportPropertyChanging("DescripcionSuplemento")
               _DescripcionSuplemento = StructuralObject.SetValidValue(value, True, "DescripcionSuplemento")
               ReportPropertyChanged("DescripcionSuplemento")
           End Set
       End Property
       Private _DescripcionSuplemento As String

       ''' <summary>
       ''' idDuracion and idSituacion are separate nullable ids. Each is reported under its own name
       ''' and never alongside the other.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property idDuracion As Nullable(Of Integer)
           Get
               Return _idDuracion
           End Get
           Set(value As Nullable(Of Integer))
               ReportPropertyChanging("idDuracion")
               _idDuracion = StructuralObject.SetValidValue(value, "idDuracion")
               ReportPropertyChanged("idDuracion")
           End Set
       End Property
       Private _idDuracion As Nullable(Of Integer)

       <EdmScalarProperty()>
       <DataMember()>
       Public Property idSituacion As Nullable(Of Integer)
           Get
               Return _idSituacion
           End Get
           Set(value As Nullable(Of Integer))
               ReportPropertyChanging("idSituacion")
               _idSituacion = StructuralObject.SetValidValue(value, "idSituacion")
               ReportPropertyChanged("idSituacion")
           End Set
       End Property
       Private _idSituacion As Nullable(Of Integer)

       ''' <summary>
       ''' idFicheroPresupuesto, FechaAceptacionPresupuesto and idOrigenPresupuesto are three
       ''' independent nullable columns. Setting one requires none of the others.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property idFicheroPresupuesto As Nullable(Of Integer)
           Get
               Return _idFicheroPresupuesto
           End Get
           Set(value As Nullable(Of Integer))
               ReportPropertyChanging("idFicheroPresupuesto")
               _idFicheroPresupuesto = StructuralObject.SetValidValue(value, "idFicheroPresupuesto")
               ReportPropertyChanged("idFicheroPresupuesto")
           End Set
       End Property
       Private _idFicheroPresupuesto As Nullable(Of Integer)

       <EdmScalarProperty()>
       <DataMember()>
       Public Property FechaAceptacionPresupuesto As Nullable(Of Date)
           Get
               Return _FechaAceptacionPresupuesto
           End Get
           Set(value As Nullable(Of Date))
               ReportPropertyChanging("FechaAceptacionPresupuesto")
               _FechaAceptacionPresupuesto = StructuralObject.SetValidValue(value, "FechaAceptacionPresupuesto")
               ReportPropertyChanged("FechaAceptacionPresupuesto")
           End Set
       End Property
       Private _FechaAceptacionPresupuesto As Nullable(Of Date)

       <EdmScalarProperty()>
       <DataMember()>
       Public Property idOrigenPresupuesto As Nullable(Of Integer)
           Get
               Return _idOrigenPresupuesto
           End Get
           Set(value As Nullable(Of Integer))
               ReportPropertyChanging("idOrigenPresupuesto")
               _idOrigenPresupuesto = StructuralObject.SetValidValue(value, "idOrigenPresupuesto")
               ReportPropertyChanged("idOrigenPresupuesto")
           End Set
       End Property
       Private _idOrigenPresupuesto As Nullable(Of Integer)

       ''' <summary>
       ''' ReferenciaSeltefen is nullable text with only the Nothing check applied.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property ReferenciaSeltefen As String
           Get
               Return _ReferenciaSeltefen
           End Get
           Set(value As String)
               ReportPropertyChanging("ReferenciaSeltefen")
               _ReferenciaSeltefen = StructuralObject.SetValidValue(value, True, "ReferenciaSeltefen")
               ReportPropertyChanged("ReferenciaSeltefen")
           End Set
       End Property
       Private _ReferenciaSeltefen As String

       ''' <summary>
       ''' Held as its own text column beside idCompania. Nothing in this class keeps the two in
       ''' step when one of them is assigned.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property Compania As String
           Get
               Return _Compania
           End Get
           Set(value As String)
               ReportPropertyChanging("Compania")
               _Compania = StructuralObject.SetValidValue(value, True, "Compania")
               ReportPropertyChanged("Compania")
           End Set
       End Property
       Private _Compania As String

       ''' <summary>
       ''' CodigoCia is a text code stored next to idCompania and the Compania name. Nothing in this
       ''' class keeps the three consistent.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property CodigoCia As String
           Get
               Return _CodigoCia
           End Get
           Set(value As String)
               ReportPropertyChanging("CodigoCia")
               _CodigoCia = StructuralObject.SetValidValue(value, True, "CodigoCia")
               ReportPropertyChanged("CodigoCia")
           End Set
       End Property
       Private _CodigoCia As String

       ''' <summary>
       ''' PlazoRetornoComision is a nullable integer with no range check. Negative values and
       ''' Nothing are both stored as given.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property PlazoRetornoComision As Nullable(Of Integer)
           Get
               Return _PlazoRetornoComision
           End Get
           Set(value As Nullable(Of Integer))
               ReportPropertyChanging("PlazoRetornoComision")
               _PlazoRetornoComision = StructuralObject.SetValidValue(value, "PlazoRetornoComision")
               ReportPropertyChanged("PlazoRetornoComision")
           End Set
       End Property
       Private _PlazoRetornoComision As Nullable(Of Integer)

       ''' <summary>
       ''' Kept separately from idRamo in the same way. An assignment to either one leaves the
       ''' other as it was.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property Ramo As String
           Get
               Return _Ramo
           End Get
           Set(value As String)
               ReportPropertyChanging("Ramo")
               _Ramo = StructuralObject.SetValidValue(value, True, "Ramo")
               ReportPropertyChanged("Ramo")
           End Set
       End Property
       Private _Ramo As String

       ''' <summary>
       ''' FamiliaRamo is a text column with no link to idRamo or Ramo inside this class.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property FamiliaRamo As String
           Get
               Return _FamiliaRamo
           End Get
           Set(value As String)
               ReportPropertyChanging("FamiliaRamo")
               _FamiliaRamo = StructuralObject.SetValidValue(value, True, "FamiliaRamo")
               ReportPropertyChanged("FamiliaRamo")
           End Set
       End Property
       Private _FamiliaRamo As String

       ''' <summary>
       ''' Policyholder data is copied onto each row as text. An edit here changes this entity only
       ''' and does not reach any other row or record.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property Tomador As String
           Get
               Return _Tomador
           End Get
           Set(value As String)
               ReportPropertyChanging("Tomador")
               _Tomador = StructuralObject.SetValidValue(value, True, "Tomador")
               ReportPropertyChanged("Tomador")
           End Set
       End Property
       Private _Tomador As String

       ''' <summary>
       ''' The CIF is held as free text. Like the other policyholder fields, it is not validated.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property CIFTomador As String
           Get
               Return _CIFTomador
           End Get
           Set(value As String)
               ReportPropertyChanging("CIFTomador")
               _CIFTomador = StructuralObject.SetValidValue(value, True, "CIFTomador")
               ReportPropertyChanged("CIFTomador")
           End Set
       End Property
       Private _CIFTomador As String

       ''' <summary>
       ''' Two telephone columns are kept side by side. Assigning one never moves or clears the
       ''' other.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property Telefono1Tomador As String
           Get
               Return _Telefono1Tomador
           End Get
           Set(value As String)
               ReportPropertyChanging("Telefono1Tomador")
               _Telefono1Tomador = StructuralObject.SetValidValue(value, True, "Telefono1Tomador")
               ReportPropertyChanged("Telefono1Tomador")
           End Set
       End Property
       Private _Telefono1Tomador As String

       <EdmScalarProperty()>
       <DataMember()>
       Public Property Telefono2Tomador As String
           Get
               Return _Telefono2Tomador
           End Get
           Set(value As String)
               ReportPropertyChanging("Telefono2Tomador")
               _Telefono2Tomador = StructuralObject.SetValidValue(value, True, "Telefono2Tomador")
               ReportPropertyChanged("Telefono2Tomador")
           End Set
       End Property
       Private _Telefono2Tomador As String

       ''' <summary>
       ''' The birth date is nullable, so a policyholder without a recorded date holds Nothing
       ''' rather than Date.MinValue.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property FechaNacimientoTomador As Nullable(Of Date)
           Get
               Return _FechaNacimientoTomador
           End Get
           Set(value As Nullable(Of Date))
               ReportPropertyChanging("FechaNacimientoTomador")
               _FechaNacimientoTomador = StructuralObject.SetValidValue(value, "FechaNacimientoTomador")
               ReportPropertyChanged("FechaNacimientoTomador")
           End Set
       End Property
       Private _FechaNacimientoTomador As Nullable(Of Date)

       ''' <summary>
       ''' The e-mail address is nullable text with no format check in the setter.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property EmailTomador As String
           Get
               Return _EmailTomador
           End Get
           Set(value As String)
               ReportPropertyChanging("EmailTomador")
               _EmailTomador = StructuralObject.SetValidValue(value, True, "EmailTomador")
               ReportPropertyChanged("EmailTomador")
           End Set
       End Property
       Private _EmailTomador As String

       ''' <summary>
       ''' The address is split over DireccionTomador, CodigoPostalTomador, PoblacionTomador and
       ''' ProvinciaTomador. Each one is reported separately, so updating a full address raises four
       ''' pairs.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property DireccionTomador As String
           Get
               Return _DireccionTomador
           End Get
           Set(value As String)
               ReportPropertyChanging("DireccionTomador")
               _DireccionTomador = StructuralObject.SetValidValue(value, True, "DireccionTomador")
               ReportPropertyChanged("DireccionTomador")
           End Set
       End Property
       Private _DireccionTomador As String

       <EdmScalarProperty()>
       <DataMember()>
       Public Property CodigoPostalTomador As String
           Get
               Return _CodigoPostalTomador
           End Get
           Set(value As String)
               ReportPropertyChanging("CodigoPostalTomador")
               _CodigoPostalTomador = StructuralObject.SetValidValue(value, True, "CodigoPostalTomador")
               ReportPropertyChanged("CodigoPostalTomador")
           End Set
       End Property
       Private _CodigoPostalTomador As String

       <EdmScalarProperty()>
       <DataMember()>
       Public Property PoblacionTomador As String
           Get
               Return _PoblacionTomador
           End Get
           Set(value As String)
               ReportPropertyChanging("PoblacionTomador")
               _PoblacionTomador = StructuralObject.SetValidValue(value, True, "PoblacionTomador")
               ReportPropertyChanged("PoblacionTomador")
           End Set
       End Property
       Private _PoblacionTomador As String

       <EdmScalarProperty()>
       <DataMember()>
       Public Property ProvinciaTomador As String
           Get
               Return _ProvinciaTomador
           End Get
           Set(value As String)
               ReportPropertyChanging("ProvinciaTomador")
               _ProvinciaTomador = StructuralObject.SetValidValue(value, True, "ProvinciaTomador")
               ReportPropertyChanged("ProvinciaTomador")
           End Set
       End Property
       Private _ProvinciaTomador As String

       ''' <summary>
       ''' CuentaContableTomador is nullable text with the same plain change-report pattern as the
       ''' rest of the policyholder data.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property CuentaContableTomador As String
           Get
               Return _CuentaContableTomador
           End Get
           Set(value As String)
               ReportPropertyChanging("CuentaContableTomador")
               _CuentaContableTomador = StructuralObject.SetValidValue(value, True, "CuentaContableTomador")
               ReportPropertyChanged("CuentaContableTomador")
           End Set
       End Property
       Private _CuentaContableTomador As String

       <EdmScalarProperty()>
       <DataMember()>
       Public Property CausaBaja As String
           Get
               Return _CausaBaja
           End Get
           Set(value As String)
               ReportPropertyChanging("CausaBaja")
               _CausaBaja = StructuralObject.SetValidValue(value, True, "CausaBaja")
               ReportPropertyChanged("CausaBaja")
           End Set
       End Property
       Private _CausaBaja As String

       ''' <summary>
       ''' TipoPago is a text column separate from idTipoPago. Assigning one does not look up or
       ''' change the other.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property TipoPago As String
           Get
               Return _TipoPago
           End Get
           Set(value As String)
               ReportPropertyChanging("TipoPago")
               _TipoPago = StructuralObject.SetValidValue(value, True, "TipoPago")
               ReportPropertyChanged("TipoPago")
           End Set
       End Property
       Private _TipoPago As String

       ''' <summary>
       ''' Usuario is a text column stored beside idUsuario, with no synchronization between them.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property Usuario As String
           Get
               Return _Usuario
           End Get
           Set(value As String)
               ReportPropertyChanging("Usuario")
               _Usuario = StructuralObject.SetValidValue(value, True, "Usuario")
               ReportPropertyChanged("Usuario")
           End Set
       End Property
       Private _Usuario As String

       ''' <summary>
       ''' CodigoAgente and Agente are text columns beside the key member idAgente. Editing either
       ''' one changes no part of the key.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property CodigoAgente As String
           Get
               Return _CodigoAgente
           End Get
           Set(value As String)
               ReportPropertyChanging("CodigoAgente")
               _CodigoAgente = StructuralObject.SetValidValue(value, True, "CodigoAgente")
               ReportPropertyChanged("CodigoAgente")
           End Set
       End Property
       Private _CodigoAgente As String

       <EdmScalarProperty()>
       <DataMember()>
       Public Property Agente As String
           Get
               Return _Agente
           End Get
           Set(value As String)
               ReportPropertyChanging("Agente")
               _Agente = StructuralObject.SetValidValue(value, True, "Agente")
               ReportPropertyChanged("Agente")
           End Set
       End Property
       Private _Agente As String

       ''' <summary>
       ''' The only string in the key and the only string declared not nullable. Every stored row
       ''' must carry a value, and the factory requires one.
       ''' </summary>
       <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
       <DataMember()>
       Public Property Oficina As String
           Get
               Return _Oficina
           End Get
           Set(value As String)
               ' VB's string <> treats Nothing and an empty string as equal. Switching between
               ' those two counts as no change, skips the body, and leaves the stored value as it
               ' was.
               If _Oficina <> value Then
                   ReportPropertyChanging("Oficina")
                   ' False makes SetValidValue throw ConstraintException when the value is
                   ' Nothing. A null office is rejected here before it can reach the context.
                   _Oficina = StructuralObject.SetValidValue(value, False, "Oficina")
                   ReportPropertyChanged("Oficina")
               End If
           End Set
       End Property
       Private _Oficina As String

       ''' <summary>
       ''' SubAgente and CodigoSubAgente are nullable texts for the nullable idSubAgente. All three
       ''' are set independently.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property SubAgente As String
           Get
               Return _SubAgente
           End Get
           Set(value As String)
               ReportPropertyChanging("SubAgente")
               _SubAgente = StructuralObject.SetValidValue(value, True, "SubAgente")
               ReportPropertyChanged("SubAgente")
           End Set
       End Property
       Private _SubAgente As String

       <EdmScalarProperty()>
       <DataMember()>
       Public Property CodigoSubAgente As String
           Get
               Return _CodigoSubAgente
           End Get
           Set(value As String)
               ReportPropertyChanging("CodigoSubAgente")
               _CodigoSubAgente = StructuralObject.SetValidValue(value, True, "CodigoSubAgente")
               ReportPropertyChanged("CodigoSubAgente")
           End Set
       End Property
       Private _CodigoSubAgente As String

       ''' <summary>
       ''' A count held as Long and nullable. Nothing and 0 are different states, so callers that
       ''' treat a missing value as zero must do so themselves.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property DocumentosPendientesSubir As Nullable(Of Long)
           Get
               Return _DocumentosPendientesSubir
           End Get
           Set(value As Nullable(Of Long))
               ' No guard applies here either. Assigning the same count again still reaches an
               ' attached context as an edit.
               ReportPropertyChanging("DocumentosPendientesSubir")
               _DocumentosPendientesSubir = StructuralObject.SetValidValue(value, "DocumentosPendientesSubir")
               ReportPropertyChanged("DocumentosPendientesSubir")
           End Set
       End Property
       Private _DocumentosPendientesSubir As Nullable(Of Long)

       ''' <summary>
       ''' Same rule as DocumentosPendientesSubir: Nothing means no value was loaded, not zero
       ''' pending documents.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property DocumentosPendientesComprobar As Nullable(Of Long)
           Get
               Return _DocumentosPendientesComprobar
           End Get
           Set(value As Nullable(Of Long))
               ReportPropertyChanging("DocumentosPendientesComprobar")
               _DocumentosPendientesComprobar = StructuralObject.SetValidValue(value, "DocumentosPendientesComprobar")
               ReportPropertyChanged("DocumentosPendientesComprobar")
           End Set
       End Property
       Private _DocumentosPendientesComprobar As Nullable(Of Long)

       ''' <summary>
       ''' Nullable like the other non-key dates. Assigning Nothing clears the date and still
       ''' raises a change report.
       ''' </summary>
       <EdmScalarProperty()>
       <DataMember()>
       Public Property FechaDocumentosSuplementoRevisado As Nullable(Of Date)
           Get
               Return _FechaDocumentosSuplementoRevisado
           End Get
           Set(value As Nullable(Of Date))
               ReportPropertyChanging("FechaDocumentosSuplementoRevisado")
               ' This is the last member of the class and follows the same pattern as the other
               ' nullable dates. A value read from the database or assigned in code passes through
               ' SetValidValue unchanged.
               _FechaDocumentosSuplementoRevisado = StructuralObject.SetValidValue(value, "FechaDocumentosSuplementoRevisado")
               ReportPropertyChanged("FechaDocumentosSuplementoRevisado")
           End Set
       End Property
       Private _FechaDocumentosSuplementoRevisado As Nullable(Of Date)

   End Class

' Represents one row of the v_documentos_pendientes_comprobacion view as an Entity Framework
' entity object whose only modeled property is the integer key idDocumento. The shared factory
' creates the object and assigns the key through the setter, which acts only when the id changes.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view v_documentos_pendientes_comprobacion.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="v_documentos_pendientes_comprobacion")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_documentos_pendientes_comprobacion
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createv_documentos_pendientes_comprobacion(idDocumento As Integer) As v_documentos_pendientes_comprobacion
        Dim v_documentos_pendientes_comprobacion As v_documentos_pendientes_comprobacion = New v_documentos_pendientes_comprobacion
        ' A fresh instance already holds idDocumento 0. A call with 0 returns an object on which
        ' the setter did nothing, while a call with 3 runs the full change sequence.
        v_documentos_pendientes_comprobacion.idDocumento = idDocumento
        Return v_documentos_pendientes_comprobacion
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idDocumento() As Integer
        Get
            Return _idDocumento
        End Get
        Set(value As Integer)
            If (_idDocumento <> value) Then
                OnidDocumentoChanging(value)
                ReportPropertyChanging("idDocumento")
                _idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
                ' ReportPropertyChanged closes the notice that was opened before the write.
                ReportPropertyChanged("idDocumento")
                OnidDocumentoChanged()
            End If
        End Set
    End Property
    Private _idDocumento As Integer
    Partial Private Sub OnidDocumentoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidDocumentoChanged()
    End Sub

#End Region

End Class

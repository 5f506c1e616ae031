' Maps one miscellaneous task row, keyed by idGestionVarias, with two optional links, idcorreo and
' idFichero, held as nullable integers. Every assignment passes through hooks and change reports
' so a tracking context sees it.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one miscellaneous task, optionally tied to an e-mail (idcorreo) and a file
''' (idFichero).
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="gestionesvarias")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class gestionesvarias
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Creategestionesvarias(idGestionVarias As Integer) As gestionesvarias
        Dim gestionesvarias As gestionesvarias = New gestionesvarias
        ' Assigned through the property; for 0 the key guard finds the default and nothing is
        ' reported.
        gestionesvarias.idGestionVarias = idGestionVarias
        Return gestionesvarias
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idGestionVarias() As Integer
        Get
            Return _idGestionVarias
        End Get
        Set(value As Integer)
            If (_idGestionVarias <> value) Then
                OnidGestionVariasChanging(value)
                ReportPropertyChanging("idGestionVarias")
                _idGestionVarias = StructuralObject.SetValidValue(value, "idGestionVarias")
                ReportPropertyChanged("idGestionVarias")
                OnidGestionVariasChanged()
            End If
        End Set
    End Property
    Private _idGestionVarias As Integer
    Partial Private Sub OnidGestionVariasChanging(value As Integer)
    End Sub
    Partial Private Sub OnidGestionVariasChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idcorreo() As Nullable(Of Integer)
        Get
            Return _idcorreo
        End Get
        Set(value As Nullable(Of Integer))
            ' No equality guard: assigning the current value still reports a change and marks the
            ' column modified on a tracked row.
            OnidcorreoChanging(value)
            ReportPropertyChanging("idcorreo")
            ' Nullable(Of Integer) accepts Nothing, which the row keeps for a task with no e-mail.
            _idcorreo = StructuralObject.SetValidValue(value, "idcorreo")
            ReportPropertyChanged("idcorreo")
            OnidcorreoChanged()
        End Set
    End Property
    Private _idcorreo As Nullable(Of Integer)
    Partial Private Sub OnidcorreoChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidcorreoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFichero() As Nullable(Of Integer)
        Get
            Return _idFichero
        End Get
        Set(value As Nullable(Of Integer))
            OnidFicheroChanging(value)
            ReportPropertyChanging("idFichero")
            ' Same pattern as idcorreo: Nothing means no file, and the value is a bare number from
            ' which this class loads no related row.
            _idFichero = StructuralObject.SetValidValue(value, "idFichero")
            ReportPropertyChanged("idFichero")
            OnidFicheroChanged()
        End Set
    End Property
    Private _idFichero As Nullable(Of Integer)
    Partial Private Sub OnidFicheroChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidFicheroChanged()
    End Sub

#End Region

End Class

' Maps one peticionesverifactu row to an Entity Framework EntityObject that carries only its
' integer key. The factory builds an instance and assigns the key through the property setter, so
' the change notifications and partial hooks run there as well. The data-contract attributes with
' IsReference let serializers keep shared references to one instance instead of copying it.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one request to the e-invoice register.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="peticionesverifactu")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class peticionesverifactu
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createpeticionesverifactu(idPeticion As Integer) As peticionesverifactu
        Dim peticionesverifactu As peticionesverifactu = New peticionesverifactu
        peticionesverifactu.idPeticion = idPeticion
        Return peticionesverifactu
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPeticion() As Integer
        Get
            Return _idPeticion
        End Get
        Set(value As Integer)
            ' The equality guard skips notifications when the key is reassigned unchanged; a fresh
            ' instance holds 0, so Createpeticionesverifactu(0) reports no change at all.
            If (_idPeticion <> value) Then
                OnidPeticionChanging(value)
                ReportPropertyChanging("idPeticion")
                _idPeticion = StructuralObject.SetValidValue(value, "idPeticion")
                ReportPropertyChanged("idPeticion")
                OnidPeticionChanged()
            End If
        End Set
    End Property
    Private _idPeticion As Integer
    Partial Private Sub OnidPeticionChanging(value As Integer)
    End Sub
    Partial Private Sub OnidPeticionChanged()
    End Sub

#End Region

End Class

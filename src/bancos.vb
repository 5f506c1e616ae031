Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one bank. Genericas holds the bank-account checks.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="bancos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class bancos
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createbancos(idBanco As Integer) As bancos
        Dim bancos As bancos = New bancos
        bancos.idBanco = idBanco
        Return bancos
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idBanco() As Integer
        Get
            Return _idBanco
        End Get
        Set(value As Integer)
            If (_idBanco <> value) Then
                OnidBancoChanging(value)
                ReportPropertyChanging("idBanco")
                _idBanco = StructuralObject.SetValidValue(value, "idBanco")
                ReportPropertyChanged("idBanco")
                OnidBancoChanged()
            End If
        End Set
    End Property
    Private _idBanco As Integer
    Partial Private Sub OnidBancoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidBancoChanged()
    End Sub

#End Region

    ''' <summary>
    ''' Checks on bank account numbers that need no database.
    ''' </summary>
    Public Class Genericas

        ''' <summary>
        ''' ISO 13616 check: two letters, two check digits and 11 to 30 letters or digits, with the
        ''' number read from its fifth character on and then its first four (letters count A=10 to
        ''' Z=35) giving 1 modulo 97. Spaces are ignored and case does not matter. An account whose
        ''' part after the check digits is all zeros is refused.
        ''' </summary>
        Public Shared Function IBANCorrecto(IBAN As String) As Boolean
            Dim s As String = If(IBAN, "").Replace(" ", "").ToUpperInvariant
            If Not System.Text.RegularExpressions.Regex.IsMatch(s, "^[A-Z]{2}[0-9]{2}[A-Z0-9]{11,30}$") Then Return False
            If s.Substring(4).Trim("0"c) = "" Then Return False
            Dim Resto As Integer = 0
            For Each ch As Char In s.Substring(4) & s.Substring(0, 4)
                If Char.IsDigit(ch) Then
                    Resto = (Resto * 10 + AscW(ch) - 48) Mod 97
                Else
                    Resto = (Resto * 100 + AscW(ch) - 55) Mod 97
                End If
            Next
            Return Resto = 1
        End Function

    End Class

End Class

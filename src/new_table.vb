' Maps the new_table entity of gestioncacoaModel: an integer key and one optional string column,
' each written through the change-notification pair, with no navigation properties.
Imports System
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="new_table")>
<DataContract(IsReference:=True)>
Public Class new_table
    Inherits EntityObject

    Private _idnew_table As Integer
    Private _new_tablecol As String

#Region "Factory Method"

    ''' <summary>
    ''' Sets only the key, so new_tablecol stays Nothing. With 0, the key setter's guard skips the
    ''' write, leaving the default 0 and raising no notifications.
    ''' </summary>
    Public Shared Function Createnew_table(ByVal idnew_table As Integer) As new_table
        Dim nuevo As new_table = New new_table()
        nuevo.idnew_table = idnew_table
        Return nuevo
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idnew_table() As Integer
        Get
            Return _idnew_table
        End Get
        Set(ByVal value As Integer)
            If _idnew_table <> value Then
                ReportPropertyChanging("idnew_table")
                _idnew_table = StructuralObject.SetValidValue(value, "idnew_table")
                ReportPropertyChanged("idnew_table")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property new_tablecol() As String
        Get
            Return _new_tablecol
        End Get
        Set(ByVal value As String)
            ' True lets SetValidValue accept Nothing for this optional column, and the write
            ' reports a change even when the value is the same.
            ReportPropertyChanging("new_tablecol")
            _new_tablecol = StructuralObject.SetValidValue(value, True, "new_tablecol")
            ReportPropertyChanged("new_tablecol")
        End Set
    End Property

#End Region

End Class

Option Strict On
Option Explicit On

Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' The entity key is composite. idRegistroSalida, FechaDocumento, FechaCreacion and idOrgano
''' together identify an object, so two rows that share idRegistroSalida but differ in any of
''' the other three are distinct entities. IsReference:=true makes the data contract serializer
''' keep object identity, so shared references and cycles survive a round trip.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="v_registrosalidaextendido"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class v_registrosalidaextendido
    Inherits EntityObject
    
    '''<summary>
    '''Estado del registro de salida según las fechas de su tramitación.
    '''</summary>
    Public ReadOnly Property Estado() As String
        Get
            ' The branches run in a fixed order and the first date with a value wins. A record
            ' with both FechaRegistro and FechaError reports "REGISTRADO", and one with both
            ' FechaError and FechaValidacion reports "CON ERRORES". Reordering the branches
            ' changes the status shown for such records. Only these four dates decide the
            ' text; FechaAnulacion, FechaEnvio and FechaDescarga have no effect on it.
            If FechaRegistro.HasValue Then
                Return "REGISTRADO"
            ElseIf FechaError.HasValue Then
                Return "CON ERRORES"
            ElseIf FechaValidacion.HasValue Then
                Return "VALIDADO, PENDIENTE DE REGISTRO"
            ElseIf FechaPreparacion.HasValue Then
                Return "PREPARADO, PENDIENTE DE VALIDACIÓN"
            Else
                ' This branch is reached when none of the four dates has a value. That
                ' includes every object built by Createv_registrosalidaextendido, since that
                ' method sets only the key properties.
                Return "PENDIENTE DE ASIGNAR DOCUMENTO"
            End If
        End Get
    End Property
    
    '''<summary>
    '''Método de creación del objeto de entidad v_registrosalidaextendido.
    '''</summary>
    '''<param name="idRegistroSalida">Valor inicial de la propiedad idRegistroSalida.</param>
    '''<param name="fechaDocumento">Valor inicial de la propiedad FechaDocumento.</param>
    '''<param name="fechaCreacion">Valor inicial de la propiedad FechaCreacion.</param>
    '''<param name="idOrgano">Valor inicial de la propiedad idOrgano.</param>
    Public Shared Function Createv_registrosalidaextendido(ByVal idRegistroSalida As Integer, ByVal fechaDocumento As Date, ByVal fechaCreacion As Date, ByVal idOrgano As Integer) As v_registrosalidaextendido
        ' Only the four non-nullable key properties are set. Every other property keeps its
        ' default, which is Nothing for the nullable ones, so Estado of a new object is
        ' "PENDIENTE DE ASIGNAR DOCUMENTO".
        Dim v_registrosalidaextendido As New v_registrosalidaextendido()
        v_registrosalidaextendido.idRegistroSalida = idRegistroSalida
        v_registrosalidaextendido.FechaDocumento = fechaDocumento
        v_registrosalidaextendido.FechaCreacion = fechaCreacion
        v_registrosalidaextendido.idOrgano = idOrgano
        ' The returned object is not attached to any context; it is tracked only after it is
        ' added or attached.
        Return v_registrosalidaextendido
    End Function
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idRegistroSalida() As Integer
        Get
            Return Me._idRegistroSalida
        End Get
        Set
            ' idRegistroSalida is part of the entity key, and Entity Framework refuses to
            ' change a key property on an entity attached to a context. The equality check
            ' means that assigning the same value raises no change notification, so it does
            ' not trip that rule.
            If Not (Me._idRegistroSalida = value) Then
                ' Changing must be reported before the field is written and Changed after it,
                ' so the tracker can capture the original value. The name passed must match
                ' the property name in the model.
                Me.ReportPropertyChanging("idRegistroSalida")
                ' For value types, SetValidValue returns the value unchanged. The call keeps
                ' every setter on the same pattern.
                Me._idRegistroSalida = StructuralObject.SetValidValue(value, "idRegistroSalida")
                Me.ReportPropertyChanged("idRegistroSalida")
            End If
        End Set
    End Property
    Private _idRegistroSalida As Integer
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroRegistro() As String
        Get
            ' The getter returns the field as stored and may return Nothing, since the
            ' property is nullable.
            Return Me._NumeroRegistro
        End Get
        Set
            ' Non-key setters have no equality guard. Every assignment, even of the current
            ' value, raises both notifications and marks the property as modified for the
            ' change tracker.
            Me.ReportPropertyChanging("NumeroRegistro")
            ' The true argument allows Nothing, so clearing the value is accepted.
            Me._NumeroRegistro = StructuralObject.SetValidValue(value, true, "NumeroRegistro")
            Me.ReportPropertyChanged("NumeroRegistro")
        End Set
    End Property
    Private _NumeroRegistro As String
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaRegistro() As Nullable(Of Date)
        Get
            Return Me._FechaRegistro
        End Get
        Set
            Me.ReportPropertyChanging("FechaRegistro")
            ' Setting Nothing here clears the registration date, and Estado then falls back to
            ' the next date in its order that has a value.
            Me._FechaRegistro = StructuralObject.SetValidValue(value, "FechaRegistro")
            Me.ReportPropertyChanged("FechaRegistro")
        End Set
    End Property
    Private _FechaRegistro As Nullable(Of Date)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FechaDocumento() As Date
        Get
            Return Me._FechaDocumento
        End Get
        Set
            ' FechaDocumento is part of the entity key, so it has the same equality guard as
            ' idRegistroSalida. Reassigning the same date on an attached entity is a no-op
            ' rather than a key change.
            If (Me._FechaDocumento <> value) Then
                Me.ReportPropertyChanging("FechaDocumento")
                Me._FechaDocumento = StructuralObject.SetValidValue(value, "FechaDocumento")
                Me.ReportPropertyChanged("FechaDocumento")
            End If
        End Set
    End Property
    Private _FechaDocumento As Date
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Ubicacion() As String
        Get
            Return Me._Ubicacion
        End Get
        Set
            Me.ReportPropertyChanging("Ubicacion")
            Me._Ubicacion = StructuralObject.SetValidValue(value, true, "Ubicacion")
            Me.ReportPropertyChanged("Ubicacion")
        End Set
    End Property
    Private _Ubicacion As String
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Contenido() As String
        Get
            Return Me._Contenido
        End Get
        Set
            Me.ReportPropertyChanging("Contenido")
            Me._Contenido = StructuralObject.SetValidValue(value, true, "Contenido")
            Me.ReportPropertyChanged("Contenido")
        End Set
    End Property
    Private _Contenido As String
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SHA256FicheroPendienteFirma() As String
        Get
            Return Me._SHA256FicheroPendienteFirma
        End Get
        Set
            Me.ReportPropertyChanging("SHA256FicheroPendienteFirma")
            ' The value is stored as given; the setter does not check its length or format.
            Me._SHA256FicheroPendienteFirma = StructuralObject.SetValidValue(value, true, "SHA256FicheroPendienteFirma")
            Me.ReportPropertyChanged("SHA256FicheroPendienteFirma")
        End Set
    End Property
    Private _SHA256FicheroPendienteFirma As String
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SHA256RegistroAnterior() As String
        Get
            Return Me._SHA256RegistroAnterior
        End Get
        Set
            Me.ReportPropertyChanging("SHA256RegistroAnterior")
            ' The value is stored as given; nothing in this setter checks it against the
            ' record named by idRegistroAnterior.
            Me._SHA256RegistroAnterior = StructuralObject.SetValidValue(value, true, "SHA256RegistroAnterior")
            Me.ReportPropertyChanged("SHA256RegistroAnterior")
        End Set
    End Property
    Private _SHA256RegistroAnterior As String
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idRegistroAnterior() As Nullable(Of Integer)
        Get
            Return Me._idRegistroAnterior
        End Get
        Set
            Me.ReportPropertyChanging("idRegistroAnterior")
            ' This is a plain nullable integer; the setter does not check that the record it
            ' names exists.
            Me._idRegistroAnterior = StructuralObject.SetValidValue(value, "idRegistroAnterior")
            Me.ReportPropertyChanged("idRegistroAnterior")
        End Set
    End Property
    Private _idRegistroAnterior As Nullable(Of Integer)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idUsuarioRegistro() As Nullable(Of Integer)
        Get
            Return Me._idUsuarioRegistro
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioRegistro")
            Me._idUsuarioRegistro = StructuralObject.SetValidValue(value, "idUsuarioRegistro")
            Me.ReportPropertyChanged("idUsuarioRegistro")
        End Set
    End Property
    Private _idUsuarioRegistro As Nullable(Of Integer)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idUsuarioModificador() As Nullable(Of Integer)
        Get
            Return Me._idUsuarioModificador
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioModificador")
            Me._idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            Me.ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property
    Private _idUsuarioModificador As Nullable(Of Integer)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ipUsuarioRegistro() As String
        Get
            Return Me._ipUsuarioRegistro
        End Get
        Set
            Me.ReportPropertyChanging("ipUsuarioRegistro")
            Me._ipUsuarioRegistro = StructuralObject.SetValidValue(value, true, "ipUsuarioRegistro")
            Me.ReportPropertyChanged("ipUsuarioRegistro")
        End Set
    End Property
    Private _ipUsuarioRegistro As String
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ipUsuarioModificador() As String
        Get
            Return Me._ipUsuarioModificador
        End Get
        Set
            Me.ReportPropertyChanging("ipUsuarioModificador")
            Me._ipUsuarioModificador = StructuralObject.SetValidValue(value, true, "ipUsuarioModificador")
            Me.ReportPropertyChanged("ipUsuarioModificador")
        End Set
    End Property
    Private _ipUsuarioModificador As String
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaUltimaModificacion() As Nullable(Of Date)
        Get
            Return Me._FechaUltimaModificacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimaModificacion")
            Me._FechaUltimaModificacion = StructuralObject.SetValidValue(value, "FechaUltimaModificacion")
            Me.ReportPropertyChanged("FechaUltimaModificacion")
        End Set
    End Property
    Private _FechaUltimaModificacion As Nullable(Of Date)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAnulacion() As Nullable(Of Date)
        Get
            Return Me._FechaAnulacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacion")
            Me._FechaAnulacion = StructuralObject.SetValidValue(value, "FechaAnulacion")
            Me.ReportPropertyChanged("FechaAnulacion")
        End Set
    End Property
    Private _FechaAnulacion As Nullable(Of Date)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idRegistroCorregido() As Nullable(Of Integer)
        Get
            Return Me._idRegistroCorregido
        End Get
        Set
            Me.ReportPropertyChanging("idRegistroCorregido")
            Me._idRegistroCorregido = StructuralObject.SetValidValue(value, "idRegistroCorregido")
            Me.ReportPropertyChanged("idRegistroCorregido")
        End Set
    End Property
    Private _idRegistroCorregido As Nullable(Of Integer)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idRegistroAlQueAnula() As Nullable(Of Integer)
        Get
            Return Me._idRegistroAlQueAnula
        End Get
        Set
            Me.ReportPropertyChanging("idRegistroAlQueAnula")
            Me._idRegistroAlQueAnula = StructuralObject.SetValidValue(value, "idRegistroAlQueAnula")
            Me.ReportPropertyChanged("idRegistroAlQueAnula")
        End Set
    End Property
    Private _idRegistroAlQueAnula As Nullable(Of Integer)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ErrorEnRegistro() As String
        Get
            Return Me._ErrorEnRegistro
        End Get
        Set
            Me.ReportPropertyChanging("ErrorEnRegistro")
            Me._ErrorEnRegistro = StructuralObject.SetValidValue(value, true, "ErrorEnRegistro")
            Me.ReportPropertyChanged("ErrorEnRegistro")
        End Set
    End Property
    Private _ErrorEnRegistro As String
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaError() As Nullable(Of Date)
        Get
            Return Me._FechaError
        End Get
        Set
            Me.ReportPropertyChanging("FechaError")
            ' A value here makes Estado report "CON ERRORES" unless FechaRegistro also has
            ' one; FechaRegistro takes precedence.
            Me._FechaError = StructuralObject.SetValidValue(value, "FechaError")
            Me.ReportPropertyChanged("FechaError")
        End Set
    End Property
    Private _FechaError As Nullable(Of Date)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idCorreo() As Nullable(Of Integer)
        Get
            Return Me._idCorreo
        End Get
        Set
            Me.ReportPropertyChanging("idCorreo")
            Me._idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
            Me.ReportPropertyChanged("idCorreo")
        End Set
    End Property
    Private _idCorreo As Nullable(Of Integer)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaPreparacion() As Nullable(Of Date)
        Get
            Return Me._FechaPreparacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaPreparacion")
            ' This date counts toward Estado only while FechaRegistro, FechaError and
            ' FechaValidacion are all empty.
            Me._FechaPreparacion = StructuralObject.SetValidValue(value, "FechaPreparacion")
            Me.ReportPropertyChanged("FechaPreparacion")
        End Set
    End Property
    Private _FechaPreparacion As Nullable(Of Date)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaValidacion() As Nullable(Of Date)
        Get
            Return Me._FechaValidacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaValidacion")
            ' This date counts toward Estado only while FechaRegistro and FechaError are both
            ' empty.
            Me._FechaValidacion = StructuralObject.SetValidValue(value, "FechaValidacion")
            Me.ReportPropertyChanged("FechaValidacion")
        End Set
    End Property
    Private _FechaValidacion As Nullable(Of Date)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FechaCreacion() As Date
        Get
            Return Me._FechaCreacion
        End Get
        Set
            ' FechaCreacion is part of the entity key of this class, hence the guard.
            If (Me._FechaCreacion <> value) Then
                Me.ReportPropertyChanging("FechaCreacion")
                Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
                Me.ReportPropertyChanged("FechaCreacion")
            End If
        End Set
    End Property
    Private _FechaCreacion As Date
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTipoRegistroSalida() As Nullable(Of Integer)
        Get
            Return Me._idTipoRegistroSalida
        End Get
        Set
            Me.ReportPropertyChanging("idTipoRegistroSalida")
            Me._idTipoRegistroSalida = StructuralObject.SetValidValue(value, "idTipoRegistroSalida")
            Me.ReportPropertyChanged("idTipoRegistroSalida")
        End Set
    End Property
    Private _idTipoRegistroSalida As Nullable(Of Integer)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idOrgano() As Integer
        Get
            Return Me._idOrgano
        End Get
        Set
            ' idOrgano is part of the entity key, so this guard works the same way as the one
            ' for idRegistroSalida.
            If Not (Me._idOrgano = value) Then
                Me.ReportPropertyChanging("idOrgano")
                Me._idOrgano = StructuralObject.SetValidValue(value, "idOrgano")
                Me.ReportPropertyChanged("idOrgano")
            End If
        End Set
    End Property
    Private _idOrgano As Integer
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DepartamentoOPersona() As String
        Get
            Return Me._DepartamentoOPersona
        End Get
        Set
            Me.ReportPropertyChanging("DepartamentoOPersona")
            Me._DepartamentoOPersona = StructuralObject.SetValidValue(value, true, "DepartamentoOPersona")
            Me.ReportPropertyChanged("DepartamentoOPersona")
        End Set
    End Property
    Private _DepartamentoOPersona As String
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NombreFichero() As String
        Get
            Return Me._NombreFichero
        End Get
        Set
            Me.ReportPropertyChanging("NombreFichero")
            Me._NombreFichero = StructuralObject.SetValidValue(value, true, "NombreFichero")
            Me.ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As String
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idFicheroAcuseRecibo() As Nullable(Of Integer)
        Get
            Return Me._idFicheroAcuseRecibo
        End Get
        Set
            Me.ReportPropertyChanging("idFicheroAcuseRecibo")
            Me._idFicheroAcuseRecibo = StructuralObject.SetValidValue(value, "idFicheroAcuseRecibo")
            Me.ReportPropertyChanged("idFicheroAcuseRecibo")
        End Set
    End Property
    Private _idFicheroAcuseRecibo As Nullable(Of Integer)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaDescarga() As Nullable(Of Date)
        Get
            Return Me._FechaDescarga
        End Get
        Set
            Me.ReportPropertyChanging("FechaDescarga")
            Me._FechaDescarga = StructuralObject.SetValidValue(value, "FechaDescarga")
            Me.ReportPropertyChanged("FechaDescarga")
        End Set
    End Property
    Private _FechaDescarga As Nullable(Of Date)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idCorreoAvisoNoDescarga() As Nullable(Of Integer)
        Get
            Return Me._idCorreoAvisoNoDescarga
        End Get
        Set
            Me.ReportPropertyChanging("idCorreoAvisoNoDescarga")
            Me._idCorreoAvisoNoDescarga = StructuralObject.SetValidValue(value, "idCorreoAvisoNoDescarga")
            Me.ReportPropertyChanged("idCorreoAvisoNoDescarga")
        End Set
    End Property
    Private _idCorreoAvisoNoDescarga As Nullable(Of Integer)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idJustificanteNoDescarga() As Nullable(Of Integer)
        Get
            Return Me._idJustificanteNoDescarga
        End Get
        Set
            Me.ReportPropertyChanging("idJustificanteNoDescarga")
            Me._idJustificanteNoDescarga = StructuralObject.SetValidValue(value, "idJustificanteNoDescarga")
            Me.ReportPropertyChanged("idJustificanteNoDescarga")
        End Set
    End Property
    Private _idJustificanteNoDescarga As Nullable(Of Integer)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaEnvio() As Nullable(Of Date)
        Get
            Return Me._FechaEnvio
        End Get
        Set
            Me.ReportPropertyChanging("FechaEnvio")
            Me._FechaEnvio = StructuralObject.SetValidValue(value, "FechaEnvio")
            Me.ReportPropertyChanged("FechaEnvio")
        End Set
    End Property
    Private _FechaEnvio As Nullable(Of Date)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAvisoNoDescarga() As Nullable(Of Date)
        Get
            Return Me._FechaAvisoNoDescarga
        End Get
        Set
            Me.ReportPropertyChanging("FechaAvisoNoDescarga")
            Me._FechaAvisoNoDescarga = StructuralObject.SetValidValue(value, "FechaAvisoNoDescarga")
            Me.ReportPropertyChanged("FechaAvisoNoDescarga")
        End Set
    End Property
    Private _FechaAvisoNoDescarga As Nullable(Of Date)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Destinatarios() As String
        Get
            Return Me._Destinatarios
        End Get
        Set
            Me.ReportPropertyChanging("Destinatarios")
            ' This is one free-form string. The setter does not split, trim or validate
            ' recipients; any format is decided by whoever writes it.
            Me._Destinatarios = StructuralObject.SetValidValue(value, true, "Destinatarios")
            Me.ReportPropertyChanged("Destinatarios")
        End Set
    End Property
    Private _Destinatarios As String
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Remitentes() As String
        Get
            Return Me._Remitentes
        End Get
        Set
            Me.ReportPropertyChanging("Remitentes")
            ' Like Destinatarios, this is stored as a single nullable string with no checks in
            ' the setter.
            Me._Remitentes = StructuralObject.SetValidValue(value, true, "Remitentes")
            Me.ReportPropertyChanged("Remitentes")
        End Set
    End Property
    Private _Remitentes As String
End Class

''' <summary>
''' This entity is keyed only by idcodigo. It reaches its simulaciones through the association
''' simulacionCodigo. IsReference:=true keeps object identity during data contract
''' serialization, which matters because related entities can point back to it.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="accesoherramienta"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class accesoherramienta
    Inherits EntityObject
    
    '''<summary>
    '''Método de creación del objeto de entidad accesoherramienta.
    '''</summary>
    '''<param name="idcodigo">Valor inicial de la propiedad idcodigo.</param>
    '''<param name="contrasena">Valor inicial de la propiedad Contrasena.</param>
    '''<param name="fechaCreacion">Valor inicial de la propiedad FechaCreacion.</param>
    '''<param name="fechaUltimoAcceso">Valor inicial de la propiedad FechaUltimoAcceso.</param>
    Public Shared Function Createaccesoherramienta(ByVal idcodigo As Integer, ByVal contrasena As String, ByVal fechaCreacion As Date, ByVal fechaUltimoAcceso As Date) As accesoherramienta
        Dim accesoherramienta As New accesoherramienta()
        accesoherramienta.idcodigo = idcodigo
        ' This throws a ConstraintException when contrasena is Nothing, because the setter
        ' does not allow it.
        accesoherramienta.Contrasena = contrasena
        accesoherramienta.FechaCreacion = fechaCreacion
        accesoherramienta.FechaUltimoAcceso = fechaUltimoAcceso
        ' The returned object is detached, and its simulaciones collection is empty until
        ' entities are added.
        Return accesoherramienta
    End Function
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idcodigo() As Integer
        Get
            Return Me._idcodigo
        End Get
        Set
            ' idcodigo is the sole key of accesoherramienta. The guard lets the same value be
            ' reassigned on an attached entity without a key-change error.
            If Not (Me._idcodigo = value) Then
                Me.ReportPropertyChanging("idcodigo")
                Me._idcodigo = StructuralObject.SetValidValue(value, "idcodigo")
                Me.ReportPropertyChanged("idcodigo")
            End If
        End Set
    End Property
    Private _idcodigo As Integer
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Contrasena() As String
        Get
            Return Me._Contrasena
        End Get
        Set
            Me.ReportPropertyChanging("Contrasena")
            ' The false argument makes Nothing invalid, so assigning Nothing throws a
            ' ConstraintException. This applies both here and through Createaccesoherramienta.
            Me._Contrasena = StructuralObject.SetValidValue(value, false, "Contrasena")
            Me.ReportPropertyChanged("Contrasena")
        End Set
    End Property
    Private _Contrasena As String
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FechaCreacion() As Date
        Get
            Return Me._FechaCreacion
        End Get
        Set
            ' Unlike FechaCreacion in v_registrosalidaextendido, this property is not a key,
            ' so it has no equality guard.
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Date
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FechaUltimoAcceso() As Date
        Get
            Return Me._FechaUltimoAcceso
        End Get
        Set
            ' This is a non-nullable Date. An object made with New instead of the factory
            ' keeps Date.MinValue here, and in FechaCreacion, until a value is assigned.
            Me.ReportPropertyChanging("FechaUltimoAcceso")
            Me._FechaUltimoAcceso = StructuralObject.SetValidValue(value, "FechaUltimoAcceso")
            Me.ReportPropertyChanged("FechaUltimoAcceso")
        End Set
    End Property
    Private _FechaUltimoAcceso As Date
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo de datos.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "simulacionCodigo", "simulaciones")>  _
    Public Property simulaciones() As EntityCollection(Of simulaciones)
        Get
            ' The association and role names must match both the attribute on this property
            ' and the model. A mismatch fails at runtime, not at compile time. The collection
            ' is owned by the relationship manager, so it holds only related entities that
            ' have been loaded or added. XmlIgnore and SoapIgnore leave it out of XML and SOAP
            ' serialization, while DataMember keeps it in data contract serialization.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of simulaciones)("gestioncacoaModel.simulacionCodigo", "simulaciones")
        End Get
        Set
            ' Assigning Nothing is ignored and leaves the current collection in place. A
            ' non-null value is handed to the relationship manager as the collection for this
            ' relationship, which is how a deserialized collection is attached.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of simulaciones)("gestioncacoaModel.simulacionCodigo", "simulaciones", value)
            End If
        End Set
    End Property
End Class

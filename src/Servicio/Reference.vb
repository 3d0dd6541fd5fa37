' Declares the data types that the web service proxy exchanges over SOAP: a subscriber record, a
' registration status record and a three-valued option enumeration, all bound to the XML namespace
' named in their attributes. Each class is a plain container in which every property reads and
' writes one private field with no validation, so the XML serializer fills and reads instances
' only through these properties. The classes are Partial, so other declarations of the same class
' can add members. Option Strict Off allows implicit narrowing conversions throughout the file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Abonado
        
        ''' <summary>
        ''' Every text field of Abonado starts as Nothing until the serializer or a caller assigns
        ''' it, and none is checked for format or length.
        ''' </summary>
        Private nombresField As String
        
        Private apellidosField As String
        
        Private direccionField As String
        
        Private telefono1Field As String
        
        Private telefono2Field As String
        
        Private celularField As String
        
        Private correoElectronicoField As String
        
        Private codSagaField As String
        
        ''' <summary>
        ''' mensaje appears in both Abonado and Estado as a plain string carried beside the data;
        ''' neither class sets it itself.
        ''' </summary>
        Private mensajeField As String
        
        ''' <summary>
        ''' The getter and setter only copy the reference, so the property holds whatever string it
        ''' is given, including Nothing or an empty string.
        ''' </summary>
        Public Property nombres() As String
            Get
                Return Me.nombresField
            End Get
            Set
                Me.nombresField = value
            End Set
        End Property
        
        Public Property apellidos() As String
            Get
                Return Me.apellidosField
            End Get
            Set
                Me.apellidosField = value
            End Set
        End Property
        
        Public Property direccion() As String
            Get
                Return Me.direccionField
            End Get
            Set
                Me.direccionField = value
            End Set
        End Property
        
        Public Property telefono1() As String
            Get
                Return Me.telefono1Field
            End Get
            Set
                Me.telefono1Field = value
            End Set
        End Property
        
        Public Property telefono2() As String
            Get
                Return Me.telefono2Field
            End Get
            Set
                Me.telefono2Field = value
            End Set
        End Property
        
        Public Property celular() As String
            Get
                Return Me.celularField
            End Get
            Set
                Me.celularField = value
            End Set
        End Property
        
        Public Property correoElectronico() As String
            Get
                Return Me.correoElectronicoField
            End Get
            Set
                Me.correoElectronicoField = value
            End Set
        End Property
        
        Public Property codSaga() As String
            Get
                Return Me.codSagaField
            End Get
            Set
                Me.codSagaField = value
            End Set
        End Property
        
        Public Property mensaje() As String
            Get
                Return Me.mensajeField
            End Get
            Set
                Me.mensajeField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Estado
        
        ''' <summary>
        ''' inscrito is a Boolean value type, so an Estado that was never populated reports False
        ''' rather than Nothing.
        ''' </summary>
        Private inscritoField As Boolean
        
        ''' <summary>
        ''' fechaInscripcion is kept as text, not as a date; no parsing or format rule is applied
        ''' here, so callers must interpret the string themselves.
        ''' </summary>
        Private fechaInscripcionField As String
        
        Private actividadField As String
        
        Private tipoAbonadoField As String
        
        ''' <summary>
        ''' modalidad, like actividad and tipoAbonado, is a free string with no link to the opcion
        ''' enumeration declared below.
        ''' </summary>
        Private modalidadField As String
        
        Private mensajeField As String
        
        Public Property inscrito() As Boolean
            Get
                Return Me.inscritoField
            End Get
            Set
                Me.inscritoField = value
            End Set
        End Property
        
        Public Property fechaInscripcion() As String
            Get
                Return Me.fechaInscripcionField
            End Get
            Set
                Me.fechaInscripcionField = value
            End Set
        End Property
        
        Public Property actividad() As String
            Get
                Return Me.actividadField
            End Get
            Set
                Me.actividadField = value
            End Set
        End Property
        
        Public Property tipoAbonado() As String
            Get
                Return Me.tipoAbonadoField
            End Get
            Set
                Me.tipoAbonadoField = value
            End Set
        End Property
        
        Public Property modalidad() As String
            Get
                Return Me.modalidadField
            End Get
            Set
                Me.modalidadField = value
            End Set
        End Property
        
        Public Property mensaje() As String
            Get
                Return Me.mensajeField
            End Get
            Set
                Me.mensajeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Members take default underlying values in declaration order: ILibre is 0, Institucional is 1
    ''' and Supliementaria is 2. The XML serializer writes enum members by name, so renaming one
    ''' changes the XML sent and received, while reordering them changes only the numeric values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.312"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum opcion
        
        ILibre
        
        Institucional
        
        Supliementaria
    End Enum
End Namespace

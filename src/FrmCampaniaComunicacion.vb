' Declares the fields of a Windows Forms form as a partial class marked with the
' designer-generated attribute. The declared controls are buttons, combo boxes, labels, split
' containers, a RichTextBox paired with a formatting-bar control, a plain TextBox, a numeric
' up-down, a link label, a check box, a group box, two DataGridViews with typed columns, and a
' grid-finder control. Private flags, strings and colours hold form-wide state, and one Protected
' flag is also visible to derived classes. Nothing runs at this level, so every field keeps its
' language default until it is assigned.
Imports modComunicaciones
Imports modEntidad.clsEntidades
Imports modTesoreria
Imports modLogistica
Imports modLogistica.clsLogistica


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmCampaniaComunicacion
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets methods with Handles clauses receive their events.
    ''' Assigning a new control to one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents btnBuscarClientes As System.Windows.Forms.Button
    Friend WithEvents cbxAgregarDest As System.Windows.Forms.ComboBox
    Friend WithEvents lblDestinatarios As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents spcMensaje As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' The formatting bar's type comes from the UC_BarraFormato namespace rather than
    ''' System.Windows.Forms.
    ''' </summary>
    Friend WithEvents tsFormato As UC_BarraFormato.UCBarraFormato
    Friend WithEvents txtMensaje As System.Windows.Forms.RichTextBox
    Friend WithEvents lblCuerpo As System.Windows.Forms.Label
    Friend WithEvents txtAsunto As System.Windows.Forms.TextBox
    Friend WithEvents cbxMail As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnAdjuntar As System.Windows.Forms.Button
    Friend WithEvents dgvAdjuntos As System.Windows.Forms.DataGridView
    Friend WithEvents colAdjNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblTitMensaje As System.Windows.Forms.Label
    Friend WithEvents spcDetalleCondic As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvCondiciones As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' A DataGridViewCheckBoxColumn's cells hold Boolean values, or null until a value is set.
    ''' </summary>
    Friend WithEvents colCondCheck As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colCondCondicion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCondExtra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nudOrden As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents spcCategOrden As System.Windows.Forms.SplitContainer
    Friend WithEvents cbxSucursal As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents spcNombreSuc As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' Image columns show a bitmap per row. A cell with no value shows the column's default image.
    ''' </summary>
    Friend WithEvents colImagen As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents col As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colContactoConPermiso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colContactoSinPermiso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCumpleaños As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAniversario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProfesion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOcupacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colImgEnviado As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents cbxFormato As System.Windows.Forms.ComboBox
    Friend WithEvents lblVisualizarHtml As System.Windows.Forms.LinkLabel
    Friend WithEvents btnPermiso As System.Windows.Forms.Button
    Friend WithEvents chkSinAdjuntosAutomaticos As System.Windows.Forms.CheckBox
    Friend WithEvents gbxAdjuntos As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' GridFinder is resolved from the imported modTesoreria namespace.
    ''' </summary>
    Friend WithEvents GridFinder1 As modTesoreria.GridFinder

#Region "Declaraciones"

    Private soloLectura As Boolean

    Private veCabecera As Boolean    ' indica si se muestra o no Cabecera y detalles
    Private veMensaje As Boolean    ' indica si se muestra o no mensaje

    ''' <summary>
    ''' Color is a structure, so these five fields hold Color.Empty until code assigns them.
    ''' </summary>
    Private colFore As Color
    Private colSelFore As Color
    Private colBack As Color
    Private colSelBack As Color
    Private colRojo As Color

    ''' <summary>
    ''' These Booleans start False and these Strings start as Nothing. Code that reads them before
    ''' assignment must allow for that.
    ''' </summary>
    Private previsualizando As Boolean
    Private mjeEdit As String
    Private asuntoEdit As String
    Private destinatariosAbierto As Boolean
    Private controlarPermisos As Boolean
    Private hayEstadoCuenta As Boolean
    ''' <summary>
    ''' Protected rather than Private, so a class deriving from this form can read or change it.
    ''' </summary>
    Protected mostrarPlantillas As Boolean

    ''' <summary>
    ''' Starts as Nothing until assigned.
    ''' </summary>
    Private nombreBase As String

#End Region

End Class

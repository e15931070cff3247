' Designer-generated half of the FrmAsociado form. It declares the form's controls as WithEvents
' fields, along with private fields that can hold other form instances. It also overrides Dispose
' so the form's component container is released along with the form.
Imports modImagenes
Imports modFunciones
Imports modFunciones.ClsMensaje
Imports MySql.Data.MySqlClient
Imports modEntities

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmAsociado
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Runs the base Dispose in a Finally block, so the form's own resources are released even if
    ''' disposing the container throws.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is only disposed when disposing is True, which is the explicit Dispose
            ' path rather than finalization. The Nothing check covers forms with no designer
            ' components.
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Because these fields are declared WithEvents, Handles clauses elsewhere in this partial
    ''' class attach to them. Assigning a new control to one of them moves those handlers to the new
    ''' control.
    ''' </summary>
    Friend WithEvents idtelefonoDataGridView As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A checkbox column, so cells in this column hold Boolean values rather than text.
    ''' </summary>
    Friend WithEvents porDefecto As DataGridViewCheckBoxColumn
    Friend WithEvents tipotelefonoDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents cod_areaDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents numerotelefonoDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents horario_mananaDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents horario_tardeDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents observacionestelefonoDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents entidad_idlst_TelefonoDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents estadofilatelefonoDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents btnFotoDetener As Button
    Friend WithEvents cmsRelaciones As ContextMenuStrip
    Friend WithEvents btnQuitarRelacion As ToolStripMenuItem
    Friend WithEvents btnModificarRelacion As ToolStripMenuItem
    Friend WithEvents lblEntidadRelacion As Label
    Friend WithEvents gbxEjemploRelacion As GroupBox
    Friend WithEvents lblEjemploRelacion As Label
    Friend WithEvents btnBuscarCuit As Button
    Friend WithEvents ToolTipDatosAfip As ToolTip
    Friend WithEvents lbliibb As Label
    Friend WithEvents cbxiibb As ComboBox
    Friend WithEvents lblRUC As Label
    Friend WithEvents mtbRUC As MaskedTextBox
    Friend WithEvents btnModificarDatos As ToolStripMenuItem
    Friend WithEvents spcLegajo As SplitContainer
    Friend WithEvents txtPrefijoLegajo As TextBox
    Friend WithEvents btnAutorizarEditLegajo As Button
    Friend WithEvents chkBloquearCliente As CheckBox
    Friend WithEvents pnlFechaBloqueo As Panel
    Friend WithEvents lblApartirDe As Label
    Friend WithEvents dtpFechaBloqueo As DateTimePicker
    Friend WithEvents btnAutorizarBloquearCliente As Button

    ''' <summary>
    ''' Class-level Dim fields like this one are Private and start as Nothing.
    ''' </summary>
    Dim Tabs As String
    Private frmCaracDim As FrmCaracteristicasDinam
    ''' <summary>
    ''' This is a second field of the same form type, so two independent instances can be kept open
    ''' at once.
    ''' </summary>
    Private frmCaracDimDieta As FrmCaracteristicasDinam
    Private frmUsuCli As FrmUsuariosCliente
    Private frmImg As modImagenes.FrmImagenesEntidad
    Dim nombreClienteSistema As String
    Dim strPermisosRoles As String
    Private frmImgAdm As modImagenes.FrmImagenesEntidadAdm
    Private FrmListasPrecios As FrmUsuariosPrecio
    Private FrmSucursalEntidad As FrmEntidadSucursal
    Private FrmUsuarioOnline As FrmUsuarioAutogestionNuevo
    Dim FrmRetPercClienteProv As FrmRetenPercepClienteProveedor
    ''' <summary>
    ''' Holds a Control reference and stays Nothing until code assigns it.
    ''' </summary>
    Dim controlValidado As Control
End Class

''' <summary>Edits a person on its own: a new one, or one given. Guardar saves it and returns it in Tag.</summary>
Public Class FrmPersona

    Private ReadOnly soloLectura As Boolean

    Public Sub New()
        InitializeComponent()
        Cls.Entidad = New entidad
    End Sub

    ''' <summary>ent is shown for editing; with soloLectura it can only be looked at.</summary>
    Public Sub New(ent As entidad, soloLectura As Boolean)
        InitializeComponent()
        Cls.Entidad = ent
        Me.soloLectura = soloLectura
    End Sub

    Private Sub FrmPersona_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls.CargarEntidad(Me, Cls.Entidad)
        Text = If(Cls.Entidad.id > 0, "Persona: " & Cls.Entidad.AyN, "Nueva persona")
        If soloLectura Then
            For Each c As Control In Controls
                c.Enabled = c Is BtnCancelar
            Next
        End If
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        If Cls.PersistirEntidad() Then
            Tag = Cls.Entidad
            DialogResult = DialogResult.OK
            Close()
        End If
    End Sub
End Class

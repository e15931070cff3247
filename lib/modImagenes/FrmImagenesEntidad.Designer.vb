<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmImagenesEntidad
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlImagenes = New System.Windows.Forms.Panel()
        Me.lvwImagenes = New System.Windows.Forms.ListView()
        Me.imlImagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.flpBotones = New System.Windows.Forms.FlowLayoutPanel()
        Me.cbxTipo = New System.Windows.Forms.ComboBox()
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.btnVer = New System.Windows.Forms.Button()
        Me.btnQuitar = New System.Windows.Forms.Button()
        Me.pnlImagenes.SuspendLayout()
        Me.flpBotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlImagenes
        '
        Me.pnlImagenes.Controls.Add(Me.lvwImagenes)
        Me.pnlImagenes.Controls.Add(Me.flpBotones)
        Me.pnlImagenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlImagenes.Name = "pnlImagenes"
        '
        'lvwImagenes
        '
        Me.lvwImagenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwImagenes.HideSelection = False
        Me.lvwImagenes.LargeImageList = Me.imlImagenes
        Me.lvwImagenes.MultiSelect = False
        Me.lvwImagenes.Name = "lvwImagenes"
        Me.lvwImagenes.TabIndex = 1
        '
        'imlImagenes
        '
        Me.imlImagenes.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imlImagenes.ImageSize = New System.Drawing.Size(96, 96)
        '
        'flpBotones
        '
        Me.flpBotones.AutoSize = True
        Me.flpBotones.Controls.Add(Me.cbxTipo)
        Me.flpBotones.Controls.Add(Me.btnAgregar)
        Me.flpBotones.Controls.Add(Me.btnVer)
        Me.flpBotones.Controls.Add(Me.btnQuitar)
        Me.flpBotones.Dock = System.Windows.Forms.DockStyle.Top
        Me.flpBotones.Name = "flpBotones"
        Me.flpBotones.TabIndex = 0
        '
        'cbxTipo
        '
        Me.cbxTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTipo.Name = "cbxTipo"
        Me.cbxTipo.Size = New System.Drawing.Size(200, 21)
        Me.cbxTipo.TabIndex = 0
        '
        'btnAgregar
        '
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(75, 23)
        Me.btnAgregar.TabIndex = 1
        Me.btnAgregar.Text = "Agregar"
        '
        'btnVer
        '
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(75, 23)
        Me.btnVer.TabIndex = 2
        Me.btnVer.Text = "Ver"
        '
        'btnQuitar
        '
        Me.btnQuitar.Name = "btnQuitar"
        Me.btnQuitar.Size = New System.Drawing.Size(75, 23)
        Me.btnQuitar.TabIndex = 3
        Me.btnQuitar.Text = "Quitar"
        '
        'FrmImagenesEntidad
        '
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.pnlImagenes)
        Me.Name = "FrmImagenesEntidad"
        Me.Text = "Imágenes"
        Me.pnlImagenes.ResumeLayout(False)
        Me.pnlImagenes.PerformLayout()
        Me.flpBotones.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlImagenes As System.Windows.Forms.Panel
    Friend WithEvents lvwImagenes As System.Windows.Forms.ListView
    Friend WithEvents imlImagenes As System.Windows.Forms.ImageList
    Friend WithEvents flpBotones As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cbxTipo As System.Windows.Forms.ComboBox
    Friend WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents btnVer As System.Windows.Forms.Button
    Friend WithEvents btnQuitar As System.Windows.Forms.Button
End Class

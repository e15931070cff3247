' Fields that FrmProveedorAnt's designer creates but its files don't declare; the columns are never added to a grid.
Partial Class FrmProveedorAnt
    ''' <summary>
    ''' WithEvents lets Handles clauses in other parts of the class attach to these items; one As
    ''' clause gives all six names the type ToolStripMenuItem.
    ''' </summary>
    Friend WithEvents AgregarToolStripMenuItem, ModificarToolStripMenuItem, QuitarToolStripMenuItem,
        NuevoToolStripMenuItem, ModificarToolStripMenuItem1, EliminarToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' Like every field here, this one has no New, so it stays Nothing until something assigns it.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As ErrorProvider
    Friend WithEvents btnCategorias As Button
    ''' <summary>
    ''' Both names take the ListBox type from the single As clause.
    ''' </summary>
    Friend WithEvents ltbCategorias, lstCuentaProveedor As ListBox
    Friend WithEvents Label9, Label14, Label16 As Label
    ''' <summary>
    ''' txtCuit is a MaskedTextBox here, so code reading it gets the masked text, literals included.
    ''' </summary>
    Friend WithEvents txtCuit As MaskedTextBox
    Friend WithEvents txtCodigoBarra As TextBox
    ''' <summary>
    ''' Both combos share the ComboBox type and WithEvents, so their events can be handled with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents cbxCondicionIVA, cbxCondImpGan As ComboBox
    Friend WithEvents chkPagoPendiente As CheckBox
    ''' <summary>
    ''' Declaring a name here and again in another part of the partial class is a compile error, so
    ''' each field exists in this file only.
    ''' </summary>
    Friend WithEvents cmtCuentaBancaria As ContextMenuStrip
    ''' <summary>
    ''' The columns numbered 64 through 303 lack WithEvents, so no Handles clause can name them;
    ''' they are Friend, visible across the assembly, and Nothing until assigned.
    ''' </summary>
    Friend DataGridViewTextBoxColumn64, DataGridViewTextBoxColumn65, DataGridViewTextBoxColumn66, DataGridViewTextBoxColumn67, DataGridViewTextBoxColumn68, DataGridViewTextBoxColumn69, DataGridViewTextBoxColumn70, DataGridViewTextBoxColumn71,
        DataGridViewTextBoxColumn72, DataGridViewTextBoxColumn73, DataGridViewTextBoxColumn74, DataGridViewTextBoxColumn75, DataGridViewTextBoxColumn76, DataGridViewTextBoxColumn77, DataGridViewTextBoxColumn78, DataGridViewTextBoxColumn79,
        DataGridViewTextBoxColumn80, DataGridViewTextBoxColumn81, DataGridViewTextBoxColumn82, DataGridViewTextBoxColumn83, DataGridViewTextBoxColumn84, DataGridViewTextBoxColumn85, DataGridViewTextBoxColumn86, DataGridViewTextBoxColumn87,
        DataGridViewTextBoxColumn88, DataGridViewTextBoxColumn89, DataGridViewTextBoxColumn90, DataGridViewTextBoxColumn91, DataGridViewTextBoxColumn92, DataGridViewTextBoxColumn93, DataGridViewTextBoxColumn94, DataGridViewTextBoxColumn95,
        DataGridViewTextBoxColumn96, DataGridViewTextBoxColumn97, DataGridViewTextBoxColumn98, DataGridViewTextBoxColumn99, DataGridViewTextBoxColumn100, DataGridViewTextBoxColumn101, DataGridViewTextBoxColumn102, DataGridViewTextBoxColumn103,
        DataGridViewTextBoxColumn104, DataGridViewTextBoxColumn105, DataGridViewTextBoxColumn106, DataGridViewTextBoxColumn107, DataGridViewTextBoxColumn108, DataGridViewTextBoxColumn109, DataGridViewTextBoxColumn110, DataGridViewTextBoxColumn111,
        DataGridViewTextBoxColumn112, DataGridViewTextBoxColumn113, DataGridViewTextBoxColumn114, DataGridViewTextBoxColumn115, DataGridViewTextBoxColumn116, DataGridViewTextBoxColumn117, DataGridViewTextBoxColumn118, DataGridViewTextBoxColumn119,
        DataGridViewTextBoxColumn120, DataGridViewTextBoxColumn121, DataGridViewTextBoxColumn122, DataGridViewTextBoxColumn123, DataGridViewTextBoxColumn124, DataGridViewTextBoxColumn125, DataGridViewTextBoxColumn126, DataGridViewTextBoxColumn127,
        DataGridViewTextBoxColumn128, DataGridViewTextBoxColumn129, DataGridViewTextBoxColumn130, DataGridViewTextBoxColumn131, DataGridViewTextBoxColumn132, DataGridViewTextBoxColumn133, DataGridViewTextBoxColumn134, DataGridViewTextBoxColumn135,
        DataGridViewTextBoxColumn136, DataGridViewTextBoxColumn137, DataGridViewTextBoxColumn138, DataGridViewTextBoxColumn139, DataGridViewTextBoxColumn140, DataGridViewTextBoxColumn141, DataGridViewTextBoxColumn142, DataGridViewTextBoxColumn143,
        DataGridViewTextBoxColumn144, DataGridViewTextBoxColumn145, DataGridViewTextBoxColumn146, DataGridViewTextBoxColumn147, DataGridViewTextBoxColumn148, DataGridViewTextBoxColumn149, DataGridViewTextBoxColumn150, DataGridViewTextBoxColumn151,
        DataGridViewTextBoxColumn152, DataGridViewTextBoxColumn153, DataGridViewTextBoxColumn154, DataGridViewTextBoxColumn155, DataGridViewTextBoxColumn156, DataGridViewTextBoxColumn157, DataGridViewTextBoxColumn158, DataGridViewTextBoxColumn159,
        DataGridViewTextBoxColumn160, DataGridViewTextBoxColumn161, DataGridViewTextBoxColumn162, DataGridViewTextBoxColumn163, DataGridViewTextBoxColumn164, DataGridViewTextBoxColumn165, DataGridViewTextBoxColumn166, DataGridViewTextBoxColumn167,
        DataGridViewTextBoxColumn168, DataGridViewTextBoxColumn169, DataGridViewTextBoxColumn170, DataGridViewTextBoxColumn171, DataGridViewTextBoxColumn172, DataGridViewTextBoxColumn173, DataGridViewTextBoxColumn174, DataGridViewTextBoxColumn175,
        DataGridViewTextBoxColumn176, DataGridViewTextBoxColumn177, DataGridViewTextBoxColumn178, DataGridViewTextBoxColumn179, DataGridViewTextBoxColumn180, DataGridViewTextBoxColumn181, DataGridViewTextBoxColumn182, DataGridViewTextBoxColumn183,
        DataGridViewTextBoxColumn184, DataGridViewTextBoxColumn185, DataGridViewTextBoxColumn186, DataGridViewTextBoxColumn187, DataGridViewTextBoxColumn188, DataGridViewTextBoxColumn189, DataGridViewTextBoxColumn190, DataGridViewTextBoxColumn191,
        DataGridViewTextBoxColumn192, DataGridViewTextBoxColumn193, DataGridViewTextBoxColumn194, DataGridViewTextBoxColumn195, DataGridViewTextBoxColumn196, DataGridViewTextBoxColumn197, DataGridViewTextBoxColumn198, DataGridViewTextBoxColumn199,
        DataGridViewTextBoxColumn200, DataGridViewTextBoxColumn201, DataGridViewTextBoxColumn202, DataGridViewTextBoxColumn203, DataGridViewTextBoxColumn204, DataGridViewTextBoxColumn205, DataGridViewTextBoxColumn206, DataGridViewTextBoxColumn207,
        DataGridViewTextBoxColumn208, DataGridViewTextBoxColumn209, DataGridViewTextBoxColumn210, DataGridViewTextBoxColumn211, DataGridViewTextBoxColumn212, DataGridViewTextBoxColumn213, DataGridViewTextBoxColumn214, DataGridViewTextBoxColumn215,
        DataGridViewTextBoxColumn216, DataGridViewTextBoxColumn217, DataGridViewTextBoxColumn218, DataGridViewTextBoxColumn219, DataGridViewTextBoxColumn220, DataGridViewTextBoxColumn221, DataGridViewTextBoxColumn222, DataGridViewTextBoxColumn223,
        DataGridViewTextBoxColumn224, DataGridViewTextBoxColumn225, DataGridViewTextBoxColumn226, DataGridViewTextBoxColumn227, DataGridViewTextBoxColumn228, DataGridViewTextBoxColumn229, DataGridViewTextBoxColumn230, DataGridViewTextBoxColumn231,
        DataGridViewTextBoxColumn232, DataGridViewTextBoxColumn233, DataGridViewTextBoxColumn234, DataGridViewTextBoxColumn235, DataGridViewTextBoxColumn236, DataGridViewTextBoxColumn237, DataGridViewTextBoxColumn238, DataGridViewTextBoxColumn239,
        DataGridViewTextBoxColumn240, DataGridViewTextBoxColumn241, DataGridViewTextBoxColumn242, DataGridViewTextBoxColumn243, DataGridViewTextBoxColumn244, DataGridViewTextBoxColumn245, DataGridViewTextBoxColumn246, DataGridViewTextBoxColumn247,
        DataGridViewTextBoxColumn248, DataGridViewTextBoxColumn249, DataGridViewTextBoxColumn250, DataGridViewTextBoxColumn251, DataGridViewTextBoxColumn252, DataGridViewTextBoxColumn253, DataGridViewTextBoxColumn254, DataGridViewTextBoxColumn255,
        DataGridViewTextBoxColumn256, DataGridViewTextBoxColumn257, DataGridViewTextBoxColumn258, DataGridViewTextBoxColumn259, DataGridViewTextBoxColumn260, DataGridViewTextBoxColumn261, DataGridViewTextBoxColumn262, DataGridViewTextBoxColumn263,
        DataGridViewTextBoxColumn264, DataGridViewTextBoxColumn265, DataGridViewTextBoxColumn266, DataGridViewTextBoxColumn267, DataGridViewTextBoxColumn268, DataGridViewTextBoxColumn269, DataGridViewTextBoxColumn270, DataGridViewTextBoxColumn271,
        DataGridViewTextBoxColumn272, DataGridViewTextBoxColumn273, DataGridViewTextBoxColumn274, DataGridViewTextBoxColumn275, DataGridViewTextBoxColumn276, DataGridViewTextBoxColumn277, DataGridViewTextBoxColumn278, DataGridViewTextBoxColumn279,
        DataGridViewTextBoxColumn280, DataGridViewTextBoxColumn281, DataGridViewTextBoxColumn282, DataGridViewTextBoxColumn283, DataGridViewTextBoxColumn284, DataGridViewTextBoxColumn285, DataGridViewTextBoxColumn286, DataGridViewTextBoxColumn287,
        DataGridViewTextBoxColumn288, DataGridViewTextBoxColumn289, DataGridViewTextBoxColumn290, DataGridViewTextBoxColumn291, DataGridViewTextBoxColumn292, DataGridViewTextBoxColumn293, DataGridViewTextBoxColumn294, DataGridViewTextBoxColumn295,
        DataGridViewTextBoxColumn296, DataGridViewTextBoxColumn297, DataGridViewTextBoxColumn298, DataGridViewTextBoxColumn299, DataGridViewTextBoxColumn300, DataGridViewTextBoxColumn301, DataGridViewTextBoxColumn302, DataGridViewTextBoxColumn303 As DataGridViewTextBoxColumn
End Class

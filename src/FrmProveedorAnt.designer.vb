Partial Class FrmProveedorAnt
    Inherits modEntidad.FrmEntidad

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProveedorAnt))
        Me.DataGridViewTextBoxColumn306 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn307 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn308 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn309 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn310 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn311 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn312 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn313 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn314 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn315 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn296 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn297 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn298 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn299 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn300 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn301 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn302 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn303 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn304 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn305 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn286 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn287 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn288 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn289 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn290 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn291 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn292 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn293 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn294 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn295 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn276 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn277 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn278 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn279 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn280 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn281 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn282 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn283 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn284 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn285 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn266 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn267 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn268 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn269 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn270 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn271 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn272 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn273 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn274 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn275 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn256 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn257 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn258 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn259 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn260 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn261 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn262 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn263 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn264 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn265 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn246 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn247 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn248 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn249 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn250 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn251 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn252 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn253 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn254 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn255 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn236 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn237 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn238 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn239 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn240 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn241 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn242 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn243 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn244 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn245 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn226 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn227 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn228 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn229 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn230 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn231 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn232 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn233 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn234 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn235 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn217 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn218 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn219 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn220 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn221 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn222 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn223 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn224 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn225 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn208 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn209 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn210 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn211 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn212 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn213 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn214 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn215 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn216 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn199 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn200 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn201 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn202 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn203 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn204 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn205 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn206 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn207 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn190 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn191 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn192 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn193 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn194 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn195 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn196 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn197 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn198 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn181 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn182 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn183 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn184 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn185 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn186 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn187 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn188 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn189 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn172 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn173 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn174 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn175 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn176 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn177 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn178 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn179 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn180 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn163 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn164 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn165 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn166 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn167 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn168 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn169 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn170 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn171 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn154 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn155 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn156 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn157 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn158 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn159 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn160 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn161 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn162 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn145 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn146 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn147 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn148 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn149 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn150 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn151 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn152 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn153 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn136 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn137 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn138 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn139 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn140 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn141 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn142 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn143 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn144 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn127 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn128 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn129 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn130 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn131 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn132 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn133 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn134 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn135 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn118 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn119 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn120 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn121 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn122 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn123 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn124 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn125 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn126 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn109 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn110 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn111 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn112 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn113 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn114 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn115 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn116 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn117 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn101 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn102 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn103 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn104 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn105 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn106 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn107 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn108 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn91 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn92 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn93 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn94 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn95 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn96 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn97 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn98 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn99 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn82 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn83 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn84 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn85 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn86 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn87 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn88 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn89 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn90 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn77 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn78 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn79 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn80 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn81 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtRazonSocial = New System.Windows.Forms.TextBox()
        Me.txtFNombre = New System.Windows.Forms.TextBox()
        Me.lblFNombre = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtLegajo = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtCupo = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AgregarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnCategorias = New System.Windows.Forms.Button()
        Me.ltbCategorias = New System.Windows.Forms.ListBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtCuit = New System.Windows.Forms.MaskedTextBox()
        Me.txtCodigoBarra = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbxCondicionIVA = New System.Windows.Forms.ComboBox()
        Me.lstCuentaProveedor = New System.Windows.Forms.ListBox()
        Me.cmtCuentaBancaria = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NuevoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliminarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbxCondImpGan = New System.Windows.Forms.ComboBox()
        Me.chkPagoPendiente = New System.Windows.Forms.CheckBox()
        Me.chkConciliado = New System.Windows.Forms.CheckBox()
        Me.txtDireccionEmp = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmtCuentaBancaria.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnCancelar
        '
        Me.BtnCancelar.TabIndex = 32
        '
        'BtnGuardar
        '
        Me.BtnGuardar.TabIndex = 31
        '
        'DataGridViewTextBoxColumn306
        '
        Me.DataGridViewTextBoxColumn306.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn306.HeaderText = "id"
        Me.DataGridViewTextBoxColumn306.Name = "DataGridViewTextBoxColumn306"
        Me.DataGridViewTextBoxColumn306.ReadOnly = True
        Me.DataGridViewTextBoxColumn306.Visible = False
        Me.DataGridViewTextBoxColumn306.Width = 23
        '
        'DataGridViewTextBoxColumn307
        '
        Me.DataGridViewTextBoxColumn307.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn307.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn307.Name = "DataGridViewTextBoxColumn307"
        Me.DataGridViewTextBoxColumn307.ReadOnly = True
        Me.DataGridViewTextBoxColumn307.Width = 56
        '
        'DataGridViewTextBoxColumn308
        '
        Me.DataGridViewTextBoxColumn308.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn308.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn308.Name = "DataGridViewTextBoxColumn308"
        Me.DataGridViewTextBoxColumn308.ReadOnly = True
        Me.DataGridViewTextBoxColumn308.Width = 59
        '
        'DataGridViewTextBoxColumn309
        '
        Me.DataGridViewTextBoxColumn309.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn309.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn309.Name = "DataGridViewTextBoxColumn309"
        Me.DataGridViewTextBoxColumn309.ReadOnly = True
        Me.DataGridViewTextBoxColumn309.Width = 77
        '
        'DataGridViewTextBoxColumn310
        '
        Me.DataGridViewTextBoxColumn310.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn310.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn310.Name = "DataGridViewTextBoxColumn310"
        Me.DataGridViewTextBoxColumn310.ReadOnly = True
        Me.DataGridViewTextBoxColumn310.Width = 76
        '
        'DataGridViewTextBoxColumn311
        '
        Me.DataGridViewTextBoxColumn311.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn311.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn311.Name = "DataGridViewTextBoxColumn311"
        Me.DataGridViewTextBoxColumn311.ReadOnly = True
        Me.DataGridViewTextBoxColumn311.Width = 65
        '
        'DataGridViewTextBoxColumn312
        '
        Me.DataGridViewTextBoxColumn312.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn312.HeaderText = "Contacto"
        Me.DataGridViewTextBoxColumn312.Name = "DataGridViewTextBoxColumn312"
        Me.DataGridViewTextBoxColumn312.ReadOnly = True
        Me.DataGridViewTextBoxColumn312.Width = 83
        '
        'DataGridViewTextBoxColumn313
        '
        Me.DataGridViewTextBoxColumn313.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn313.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn313.Name = "DataGridViewTextBoxColumn313"
        Me.DataGridViewTextBoxColumn313.ReadOnly = True
        Me.DataGridViewTextBoxColumn313.Visible = False
        Me.DataGridViewTextBoxColumn313.Width = 91
        '
        'DataGridViewTextBoxColumn314
        '
        Me.DataGridViewTextBoxColumn314.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn314.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn314.Name = "DataGridViewTextBoxColumn314"
        Me.DataGridViewTextBoxColumn314.ReadOnly = True
        Me.DataGridViewTextBoxColumn314.Visible = False
        Me.DataGridViewTextBoxColumn314.Width = 89
        '
        'DataGridViewTextBoxColumn315
        '
        Me.DataGridViewTextBoxColumn315.DataPropertyName = "Entidad"
        Me.DataGridViewTextBoxColumn315.HeaderText = "Entidad"
        Me.DataGridViewTextBoxColumn315.Name = "DataGridViewTextBoxColumn315"
        Me.DataGridViewTextBoxColumn315.ReadOnly = True
        Me.DataGridViewTextBoxColumn315.Width = 74
        '
        'DataGridViewTextBoxColumn296
        '
        Me.DataGridViewTextBoxColumn296.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn296.HeaderText = "id"
        Me.DataGridViewTextBoxColumn296.Name = "DataGridViewTextBoxColumn296"
        Me.DataGridViewTextBoxColumn296.ReadOnly = True
        Me.DataGridViewTextBoxColumn296.Visible = False
        Me.DataGridViewTextBoxColumn296.Width = 23
        '
        'DataGridViewTextBoxColumn297
        '
        Me.DataGridViewTextBoxColumn297.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn297.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn297.Name = "DataGridViewTextBoxColumn297"
        Me.DataGridViewTextBoxColumn297.ReadOnly = True
        Me.DataGridViewTextBoxColumn297.Width = 56
        '
        'DataGridViewTextBoxColumn298
        '
        Me.DataGridViewTextBoxColumn298.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn298.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn298.Name = "DataGridViewTextBoxColumn298"
        Me.DataGridViewTextBoxColumn298.ReadOnly = True
        Me.DataGridViewTextBoxColumn298.Width = 59
        '
        'DataGridViewTextBoxColumn299
        '
        Me.DataGridViewTextBoxColumn299.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn299.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn299.Name = "DataGridViewTextBoxColumn299"
        Me.DataGridViewTextBoxColumn299.ReadOnly = True
        Me.DataGridViewTextBoxColumn299.Width = 77
        '
        'DataGridViewTextBoxColumn300
        '
        Me.DataGridViewTextBoxColumn300.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn300.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn300.Name = "DataGridViewTextBoxColumn300"
        Me.DataGridViewTextBoxColumn300.ReadOnly = True
        Me.DataGridViewTextBoxColumn300.Width = 76
        '
        'DataGridViewTextBoxColumn301
        '
        Me.DataGridViewTextBoxColumn301.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn301.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn301.Name = "DataGridViewTextBoxColumn301"
        Me.DataGridViewTextBoxColumn301.ReadOnly = True
        Me.DataGridViewTextBoxColumn301.Width = 65
        '
        'DataGridViewTextBoxColumn302
        '
        Me.DataGridViewTextBoxColumn302.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn302.HeaderText = "Contacto"
        Me.DataGridViewTextBoxColumn302.Name = "DataGridViewTextBoxColumn302"
        Me.DataGridViewTextBoxColumn302.ReadOnly = True
        Me.DataGridViewTextBoxColumn302.Width = 83
        '
        'DataGridViewTextBoxColumn303
        '
        Me.DataGridViewTextBoxColumn303.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn303.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn303.Name = "DataGridViewTextBoxColumn303"
        Me.DataGridViewTextBoxColumn303.ReadOnly = True
        Me.DataGridViewTextBoxColumn303.Visible = False
        Me.DataGridViewTextBoxColumn303.Width = 91
        '
        'DataGridViewTextBoxColumn304
        '
        Me.DataGridViewTextBoxColumn304.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn304.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn304.Name = "DataGridViewTextBoxColumn304"
        Me.DataGridViewTextBoxColumn304.ReadOnly = True
        Me.DataGridViewTextBoxColumn304.Visible = False
        Me.DataGridViewTextBoxColumn304.Width = 89
        '
        'DataGridViewTextBoxColumn305
        '
        Me.DataGridViewTextBoxColumn305.DataPropertyName = "Entidad"
        Me.DataGridViewTextBoxColumn305.HeaderText = "Entidad"
        Me.DataGridViewTextBoxColumn305.Name = "DataGridViewTextBoxColumn305"
        Me.DataGridViewTextBoxColumn305.ReadOnly = True
        Me.DataGridViewTextBoxColumn305.Width = 74
        '
        'DataGridViewTextBoxColumn286
        '
        Me.DataGridViewTextBoxColumn286.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn286.HeaderText = "id"
        Me.DataGridViewTextBoxColumn286.Name = "DataGridViewTextBoxColumn286"
        Me.DataGridViewTextBoxColumn286.ReadOnly = True
        Me.DataGridViewTextBoxColumn286.Visible = False
        Me.DataGridViewTextBoxColumn286.Width = 23
        '
        'DataGridViewTextBoxColumn287
        '
        Me.DataGridViewTextBoxColumn287.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn287.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn287.Name = "DataGridViewTextBoxColumn287"
        Me.DataGridViewTextBoxColumn287.ReadOnly = True
        Me.DataGridViewTextBoxColumn287.Width = 56
        '
        'DataGridViewTextBoxColumn288
        '
        Me.DataGridViewTextBoxColumn288.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn288.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn288.Name = "DataGridViewTextBoxColumn288"
        Me.DataGridViewTextBoxColumn288.ReadOnly = True
        Me.DataGridViewTextBoxColumn288.Width = 59
        '
        'DataGridViewTextBoxColumn289
        '
        Me.DataGridViewTextBoxColumn289.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn289.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn289.Name = "DataGridViewTextBoxColumn289"
        Me.DataGridViewTextBoxColumn289.ReadOnly = True
        Me.DataGridViewTextBoxColumn289.Width = 77
        '
        'DataGridViewTextBoxColumn290
        '
        Me.DataGridViewTextBoxColumn290.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn290.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn290.Name = "DataGridViewTextBoxColumn290"
        Me.DataGridViewTextBoxColumn290.ReadOnly = True
        Me.DataGridViewTextBoxColumn290.Width = 76
        '
        'DataGridViewTextBoxColumn291
        '
        Me.DataGridViewTextBoxColumn291.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn291.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn291.Name = "DataGridViewTextBoxColumn291"
        Me.DataGridViewTextBoxColumn291.ReadOnly = True
        Me.DataGridViewTextBoxColumn291.Width = 65
        '
        'DataGridViewTextBoxColumn292
        '
        Me.DataGridViewTextBoxColumn292.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn292.HeaderText = "Contacto"
        Me.DataGridViewTextBoxColumn292.Name = "DataGridViewTextBoxColumn292"
        Me.DataGridViewTextBoxColumn292.ReadOnly = True
        Me.DataGridViewTextBoxColumn292.Width = 83
        '
        'DataGridViewTextBoxColumn293
        '
        Me.DataGridViewTextBoxColumn293.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn293.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn293.Name = "DataGridViewTextBoxColumn293"
        Me.DataGridViewTextBoxColumn293.ReadOnly = True
        Me.DataGridViewTextBoxColumn293.Visible = False
        Me.DataGridViewTextBoxColumn293.Width = 91
        '
        'DataGridViewTextBoxColumn294
        '
        Me.DataGridViewTextBoxColumn294.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn294.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn294.Name = "DataGridViewTextBoxColumn294"
        Me.DataGridViewTextBoxColumn294.ReadOnly = True
        Me.DataGridViewTextBoxColumn294.Visible = False
        Me.DataGridViewTextBoxColumn294.Width = 89
        '
        'DataGridViewTextBoxColumn295
        '
        Me.DataGridViewTextBoxColumn295.DataPropertyName = "Entidad"
        Me.DataGridViewTextBoxColumn295.HeaderText = "Entidad"
        Me.DataGridViewTextBoxColumn295.Name = "DataGridViewTextBoxColumn295"
        Me.DataGridViewTextBoxColumn295.ReadOnly = True
        Me.DataGridViewTextBoxColumn295.Width = 74
        '
        'DataGridViewTextBoxColumn276
        '
        Me.DataGridViewTextBoxColumn276.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn276.HeaderText = "id"
        Me.DataGridViewTextBoxColumn276.Name = "DataGridViewTextBoxColumn276"
        Me.DataGridViewTextBoxColumn276.ReadOnly = True
        Me.DataGridViewTextBoxColumn276.Visible = False
        '
        'DataGridViewTextBoxColumn277
        '
        Me.DataGridViewTextBoxColumn277.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn277.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn277.Name = "DataGridViewTextBoxColumn277"
        Me.DataGridViewTextBoxColumn277.ReadOnly = True
        Me.DataGridViewTextBoxColumn277.Width = 75
        '
        'DataGridViewTextBoxColumn278
        '
        Me.DataGridViewTextBoxColumn278.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn278.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn278.Name = "DataGridViewTextBoxColumn278"
        Me.DataGridViewTextBoxColumn278.ReadOnly = True
        Me.DataGridViewTextBoxColumn278.Width = 40
        '
        'DataGridViewTextBoxColumn279
        '
        Me.DataGridViewTextBoxColumn279.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn279.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn279.Name = "DataGridViewTextBoxColumn279"
        Me.DataGridViewTextBoxColumn279.ReadOnly = True
        Me.DataGridViewTextBoxColumn279.Width = 60
        '
        'DataGridViewTextBoxColumn280
        '
        Me.DataGridViewTextBoxColumn280.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn280.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn280.Name = "DataGridViewTextBoxColumn280"
        Me.DataGridViewTextBoxColumn280.ReadOnly = True
        Me.DataGridViewTextBoxColumn280.Width = 70
        '
        'DataGridViewTextBoxColumn281
        '
        Me.DataGridViewTextBoxColumn281.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn281.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn281.Name = "DataGridViewTextBoxColumn281"
        Me.DataGridViewTextBoxColumn281.ReadOnly = True
        Me.DataGridViewTextBoxColumn281.Width = 70
        '
        'DataGridViewTextBoxColumn282
        '
        Me.DataGridViewTextBoxColumn282.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn282.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn282.Name = "DataGridViewTextBoxColumn282"
        Me.DataGridViewTextBoxColumn282.ReadOnly = True
        '
        'DataGridViewTextBoxColumn283
        '
        Me.DataGridViewTextBoxColumn283.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn283.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn283.Name = "DataGridViewTextBoxColumn283"
        Me.DataGridViewTextBoxColumn283.ReadOnly = True
        Me.DataGridViewTextBoxColumn283.Visible = False
        '
        'DataGridViewTextBoxColumn284
        '
        Me.DataGridViewTextBoxColumn284.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn284.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn284.Name = "DataGridViewTextBoxColumn284"
        Me.DataGridViewTextBoxColumn284.ReadOnly = True
        Me.DataGridViewTextBoxColumn284.Visible = False
        '
        'DataGridViewTextBoxColumn285
        '
        Me.DataGridViewTextBoxColumn285.DataPropertyName = "Entidad"
        Me.DataGridViewTextBoxColumn285.HeaderText = "Entidad"
        Me.DataGridViewTextBoxColumn285.Name = "DataGridViewTextBoxColumn285"
        Me.DataGridViewTextBoxColumn285.ReadOnly = True
        '
        'DataGridViewTextBoxColumn266
        '
        Me.DataGridViewTextBoxColumn266.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn266.HeaderText = "id"
        Me.DataGridViewTextBoxColumn266.Name = "DataGridViewTextBoxColumn266"
        Me.DataGridViewTextBoxColumn266.ReadOnly = True
        Me.DataGridViewTextBoxColumn266.Visible = False
        '
        'DataGridViewTextBoxColumn267
        '
        Me.DataGridViewTextBoxColumn267.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn267.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn267.Name = "DataGridViewTextBoxColumn267"
        Me.DataGridViewTextBoxColumn267.ReadOnly = True
        Me.DataGridViewTextBoxColumn267.Width = 75
        '
        'DataGridViewTextBoxColumn268
        '
        Me.DataGridViewTextBoxColumn268.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn268.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn268.Name = "DataGridViewTextBoxColumn268"
        Me.DataGridViewTextBoxColumn268.ReadOnly = True
        Me.DataGridViewTextBoxColumn268.Width = 40
        '
        'DataGridViewTextBoxColumn269
        '
        Me.DataGridViewTextBoxColumn269.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn269.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn269.Name = "DataGridViewTextBoxColumn269"
        Me.DataGridViewTextBoxColumn269.ReadOnly = True
        Me.DataGridViewTextBoxColumn269.Width = 60
        '
        'DataGridViewTextBoxColumn270
        '
        Me.DataGridViewTextBoxColumn270.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn270.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn270.Name = "DataGridViewTextBoxColumn270"
        Me.DataGridViewTextBoxColumn270.ReadOnly = True
        Me.DataGridViewTextBoxColumn270.Width = 70
        '
        'DataGridViewTextBoxColumn271
        '
        Me.DataGridViewTextBoxColumn271.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn271.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn271.Name = "DataGridViewTextBoxColumn271"
        Me.DataGridViewTextBoxColumn271.ReadOnly = True
        Me.DataGridViewTextBoxColumn271.Width = 70
        '
        'DataGridViewTextBoxColumn272
        '
        Me.DataGridViewTextBoxColumn272.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn272.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn272.Name = "DataGridViewTextBoxColumn272"
        Me.DataGridViewTextBoxColumn272.ReadOnly = True
        '
        'DataGridViewTextBoxColumn273
        '
        Me.DataGridViewTextBoxColumn273.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn273.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn273.Name = "DataGridViewTextBoxColumn273"
        Me.DataGridViewTextBoxColumn273.ReadOnly = True
        Me.DataGridViewTextBoxColumn273.Visible = False
        '
        'DataGridViewTextBoxColumn274
        '
        Me.DataGridViewTextBoxColumn274.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn274.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn274.Name = "DataGridViewTextBoxColumn274"
        Me.DataGridViewTextBoxColumn274.ReadOnly = True
        Me.DataGridViewTextBoxColumn274.Visible = False
        '
        'DataGridViewTextBoxColumn275
        '
        Me.DataGridViewTextBoxColumn275.DataPropertyName = "Entidad"
        Me.DataGridViewTextBoxColumn275.HeaderText = "Entidad"
        Me.DataGridViewTextBoxColumn275.Name = "DataGridViewTextBoxColumn275"
        Me.DataGridViewTextBoxColumn275.ReadOnly = True
        '
        'DataGridViewTextBoxColumn256
        '
        Me.DataGridViewTextBoxColumn256.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn256.HeaderText = "id"
        Me.DataGridViewTextBoxColumn256.Name = "DataGridViewTextBoxColumn256"
        Me.DataGridViewTextBoxColumn256.ReadOnly = True
        Me.DataGridViewTextBoxColumn256.Visible = False
        '
        'DataGridViewTextBoxColumn257
        '
        Me.DataGridViewTextBoxColumn257.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn257.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn257.Name = "DataGridViewTextBoxColumn257"
        Me.DataGridViewTextBoxColumn257.ReadOnly = True
        Me.DataGridViewTextBoxColumn257.Width = 75
        '
        'DataGridViewTextBoxColumn258
        '
        Me.DataGridViewTextBoxColumn258.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn258.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn258.Name = "DataGridViewTextBoxColumn258"
        Me.DataGridViewTextBoxColumn258.ReadOnly = True
        Me.DataGridViewTextBoxColumn258.Width = 40
        '
        'DataGridViewTextBoxColumn259
        '
        Me.DataGridViewTextBoxColumn259.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn259.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn259.Name = "DataGridViewTextBoxColumn259"
        Me.DataGridViewTextBoxColumn259.ReadOnly = True
        Me.DataGridViewTextBoxColumn259.Width = 60
        '
        'DataGridViewTextBoxColumn260
        '
        Me.DataGridViewTextBoxColumn260.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn260.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn260.Name = "DataGridViewTextBoxColumn260"
        Me.DataGridViewTextBoxColumn260.ReadOnly = True
        Me.DataGridViewTextBoxColumn260.Width = 70
        '
        'DataGridViewTextBoxColumn261
        '
        Me.DataGridViewTextBoxColumn261.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn261.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn261.Name = "DataGridViewTextBoxColumn261"
        Me.DataGridViewTextBoxColumn261.ReadOnly = True
        Me.DataGridViewTextBoxColumn261.Width = 70
        '
        'DataGridViewTextBoxColumn262
        '
        Me.DataGridViewTextBoxColumn262.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn262.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn262.Name = "DataGridViewTextBoxColumn262"
        Me.DataGridViewTextBoxColumn262.ReadOnly = True
        '
        'DataGridViewTextBoxColumn263
        '
        Me.DataGridViewTextBoxColumn263.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn263.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn263.Name = "DataGridViewTextBoxColumn263"
        Me.DataGridViewTextBoxColumn263.ReadOnly = True
        Me.DataGridViewTextBoxColumn263.Visible = False
        '
        'DataGridViewTextBoxColumn264
        '
        Me.DataGridViewTextBoxColumn264.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn264.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn264.Name = "DataGridViewTextBoxColumn264"
        Me.DataGridViewTextBoxColumn264.ReadOnly = True
        Me.DataGridViewTextBoxColumn264.Visible = False
        '
        'DataGridViewTextBoxColumn265
        '
        Me.DataGridViewTextBoxColumn265.DataPropertyName = "Entidad"
        Me.DataGridViewTextBoxColumn265.HeaderText = "Entidad"
        Me.DataGridViewTextBoxColumn265.Name = "DataGridViewTextBoxColumn265"
        Me.DataGridViewTextBoxColumn265.ReadOnly = True
        '
        'DataGridViewTextBoxColumn246
        '
        Me.DataGridViewTextBoxColumn246.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn246.HeaderText = "id"
        Me.DataGridViewTextBoxColumn246.Name = "DataGridViewTextBoxColumn246"
        Me.DataGridViewTextBoxColumn246.ReadOnly = True
        Me.DataGridViewTextBoxColumn246.Visible = False
        '
        'DataGridViewTextBoxColumn247
        '
        Me.DataGridViewTextBoxColumn247.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn247.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn247.Name = "DataGridViewTextBoxColumn247"
        Me.DataGridViewTextBoxColumn247.ReadOnly = True
        Me.DataGridViewTextBoxColumn247.Width = 75
        '
        'DataGridViewTextBoxColumn248
        '
        Me.DataGridViewTextBoxColumn248.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn248.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn248.Name = "DataGridViewTextBoxColumn248"
        Me.DataGridViewTextBoxColumn248.ReadOnly = True
        Me.DataGridViewTextBoxColumn248.Width = 40
        '
        'DataGridViewTextBoxColumn249
        '
        Me.DataGridViewTextBoxColumn249.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn249.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn249.Name = "DataGridViewTextBoxColumn249"
        Me.DataGridViewTextBoxColumn249.ReadOnly = True
        Me.DataGridViewTextBoxColumn249.Width = 60
        '
        'DataGridViewTextBoxColumn250
        '
        Me.DataGridViewTextBoxColumn250.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn250.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn250.Name = "DataGridViewTextBoxColumn250"
        Me.DataGridViewTextBoxColumn250.ReadOnly = True
        Me.DataGridViewTextBoxColumn250.Width = 70
        '
        'DataGridViewTextBoxColumn251
        '
        Me.DataGridViewTextBoxColumn251.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn251.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn251.Name = "DataGridViewTextBoxColumn251"
        Me.DataGridViewTextBoxColumn251.ReadOnly = True
        Me.DataGridViewTextBoxColumn251.Width = 70
        '
        'DataGridViewTextBoxColumn252
        '
        Me.DataGridViewTextBoxColumn252.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn252.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn252.Name = "DataGridViewTextBoxColumn252"
        Me.DataGridViewTextBoxColumn252.ReadOnly = True
        '
        'DataGridViewTextBoxColumn253
        '
        Me.DataGridViewTextBoxColumn253.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn253.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn253.Name = "DataGridViewTextBoxColumn253"
        Me.DataGridViewTextBoxColumn253.ReadOnly = True
        Me.DataGridViewTextBoxColumn253.Visible = False
        '
        'DataGridViewTextBoxColumn254
        '
        Me.DataGridViewTextBoxColumn254.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn254.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn254.Name = "DataGridViewTextBoxColumn254"
        Me.DataGridViewTextBoxColumn254.ReadOnly = True
        Me.DataGridViewTextBoxColumn254.Visible = False
        '
        'DataGridViewTextBoxColumn255
        '
        Me.DataGridViewTextBoxColumn255.DataPropertyName = "Entidad"
        Me.DataGridViewTextBoxColumn255.HeaderText = "Entidad"
        Me.DataGridViewTextBoxColumn255.Name = "DataGridViewTextBoxColumn255"
        Me.DataGridViewTextBoxColumn255.ReadOnly = True
        '
        'DataGridViewTextBoxColumn236
        '
        Me.DataGridViewTextBoxColumn236.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn236.HeaderText = "id"
        Me.DataGridViewTextBoxColumn236.Name = "DataGridViewTextBoxColumn236"
        Me.DataGridViewTextBoxColumn236.ReadOnly = True
        Me.DataGridViewTextBoxColumn236.Visible = False
        '
        'DataGridViewTextBoxColumn237
        '
        Me.DataGridViewTextBoxColumn237.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn237.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn237.Name = "DataGridViewTextBoxColumn237"
        Me.DataGridViewTextBoxColumn237.ReadOnly = True
        Me.DataGridViewTextBoxColumn237.Width = 75
        '
        'DataGridViewTextBoxColumn238
        '
        Me.DataGridViewTextBoxColumn238.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn238.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn238.Name = "DataGridViewTextBoxColumn238"
        Me.DataGridViewTextBoxColumn238.ReadOnly = True
        Me.DataGridViewTextBoxColumn238.Width = 40
        '
        'DataGridViewTextBoxColumn239
        '
        Me.DataGridViewTextBoxColumn239.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn239.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn239.Name = "DataGridViewTextBoxColumn239"
        Me.DataGridViewTextBoxColumn239.ReadOnly = True
        Me.DataGridViewTextBoxColumn239.Width = 60
        '
        'DataGridViewTextBoxColumn240
        '
        Me.DataGridViewTextBoxColumn240.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn240.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn240.Name = "DataGridViewTextBoxColumn240"
        Me.DataGridViewTextBoxColumn240.ReadOnly = True
        Me.DataGridViewTextBoxColumn240.Width = 70
        '
        'DataGridViewTextBoxColumn241
        '
        Me.DataGridViewTextBoxColumn241.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn241.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn241.Name = "DataGridViewTextBoxColumn241"
        Me.DataGridViewTextBoxColumn241.ReadOnly = True
        Me.DataGridViewTextBoxColumn241.Width = 70
        '
        'DataGridViewTextBoxColumn242
        '
        Me.DataGridViewTextBoxColumn242.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn242.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn242.Name = "DataGridViewTextBoxColumn242"
        Me.DataGridViewTextBoxColumn242.ReadOnly = True
        '
        'DataGridViewTextBoxColumn243
        '
        Me.DataGridViewTextBoxColumn243.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn243.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn243.Name = "DataGridViewTextBoxColumn243"
        Me.DataGridViewTextBoxColumn243.ReadOnly = True
        Me.DataGridViewTextBoxColumn243.Visible = False
        '
        'DataGridViewTextBoxColumn244
        '
        Me.DataGridViewTextBoxColumn244.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn244.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn244.Name = "DataGridViewTextBoxColumn244"
        Me.DataGridViewTextBoxColumn244.ReadOnly = True
        Me.DataGridViewTextBoxColumn244.Visible = False
        '
        'DataGridViewTextBoxColumn245
        '
        Me.DataGridViewTextBoxColumn245.DataPropertyName = "Entidad"
        Me.DataGridViewTextBoxColumn245.HeaderText = "Entidad"
        Me.DataGridViewTextBoxColumn245.Name = "DataGridViewTextBoxColumn245"
        Me.DataGridViewTextBoxColumn245.ReadOnly = True
        '
        'DataGridViewTextBoxColumn226
        '
        Me.DataGridViewTextBoxColumn226.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn226.HeaderText = "id"
        Me.DataGridViewTextBoxColumn226.Name = "DataGridViewTextBoxColumn226"
        Me.DataGridViewTextBoxColumn226.ReadOnly = True
        Me.DataGridViewTextBoxColumn226.Visible = False
        '
        'DataGridViewTextBoxColumn227
        '
        Me.DataGridViewTextBoxColumn227.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn227.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn227.Name = "DataGridViewTextBoxColumn227"
        Me.DataGridViewTextBoxColumn227.ReadOnly = True
        Me.DataGridViewTextBoxColumn227.Width = 70
        '
        'DataGridViewTextBoxColumn228
        '
        Me.DataGridViewTextBoxColumn228.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn228.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn228.Name = "DataGridViewTextBoxColumn228"
        Me.DataGridViewTextBoxColumn228.ReadOnly = True
        Me.DataGridViewTextBoxColumn228.Width = 40
        '
        'DataGridViewTextBoxColumn229
        '
        Me.DataGridViewTextBoxColumn229.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn229.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn229.Name = "DataGridViewTextBoxColumn229"
        Me.DataGridViewTextBoxColumn229.ReadOnly = True
        Me.DataGridViewTextBoxColumn229.Width = 60
        '
        'DataGridViewTextBoxColumn230
        '
        Me.DataGridViewTextBoxColumn230.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn230.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn230.Name = "DataGridViewTextBoxColumn230"
        Me.DataGridViewTextBoxColumn230.ReadOnly = True
        Me.DataGridViewTextBoxColumn230.Width = 70
        '
        'DataGridViewTextBoxColumn231
        '
        Me.DataGridViewTextBoxColumn231.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn231.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn231.Name = "DataGridViewTextBoxColumn231"
        Me.DataGridViewTextBoxColumn231.ReadOnly = True
        Me.DataGridViewTextBoxColumn231.Width = 70
        '
        'DataGridViewTextBoxColumn232
        '
        Me.DataGridViewTextBoxColumn232.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn232.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn232.Name = "DataGridViewTextBoxColumn232"
        Me.DataGridViewTextBoxColumn232.ReadOnly = True
        '
        'DataGridViewTextBoxColumn233
        '
        Me.DataGridViewTextBoxColumn233.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn233.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn233.Name = "DataGridViewTextBoxColumn233"
        Me.DataGridViewTextBoxColumn233.ReadOnly = True
        Me.DataGridViewTextBoxColumn233.Visible = False
        '
        'DataGridViewTextBoxColumn234
        '
        Me.DataGridViewTextBoxColumn234.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn234.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn234.Name = "DataGridViewTextBoxColumn234"
        Me.DataGridViewTextBoxColumn234.ReadOnly = True
        Me.DataGridViewTextBoxColumn234.Visible = False
        '
        'DataGridViewTextBoxColumn235
        '
        Me.DataGridViewTextBoxColumn235.DataPropertyName = "Entidad"
        Me.DataGridViewTextBoxColumn235.HeaderText = "Entidad"
        Me.DataGridViewTextBoxColumn235.Name = "DataGridViewTextBoxColumn235"
        Me.DataGridViewTextBoxColumn235.ReadOnly = True
        '
        'DataGridViewTextBoxColumn217
        '
        Me.DataGridViewTextBoxColumn217.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn217.HeaderText = "id"
        Me.DataGridViewTextBoxColumn217.Name = "DataGridViewTextBoxColumn217"
        Me.DataGridViewTextBoxColumn217.ReadOnly = True
        Me.DataGridViewTextBoxColumn217.Visible = False
        '
        'DataGridViewTextBoxColumn218
        '
        Me.DataGridViewTextBoxColumn218.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn218.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn218.Name = "DataGridViewTextBoxColumn218"
        Me.DataGridViewTextBoxColumn218.ReadOnly = True
        Me.DataGridViewTextBoxColumn218.Width = 70
        '
        'DataGridViewTextBoxColumn219
        '
        Me.DataGridViewTextBoxColumn219.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn219.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn219.Name = "DataGridViewTextBoxColumn219"
        Me.DataGridViewTextBoxColumn219.ReadOnly = True
        Me.DataGridViewTextBoxColumn219.Width = 40
        '
        'DataGridViewTextBoxColumn220
        '
        Me.DataGridViewTextBoxColumn220.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn220.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn220.Name = "DataGridViewTextBoxColumn220"
        Me.DataGridViewTextBoxColumn220.ReadOnly = True
        Me.DataGridViewTextBoxColumn220.Width = 60
        '
        'DataGridViewTextBoxColumn221
        '
        Me.DataGridViewTextBoxColumn221.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn221.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn221.Name = "DataGridViewTextBoxColumn221"
        Me.DataGridViewTextBoxColumn221.ReadOnly = True
        Me.DataGridViewTextBoxColumn221.Width = 70
        '
        'DataGridViewTextBoxColumn222
        '
        Me.DataGridViewTextBoxColumn222.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn222.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn222.Name = "DataGridViewTextBoxColumn222"
        Me.DataGridViewTextBoxColumn222.ReadOnly = True
        Me.DataGridViewTextBoxColumn222.Width = 70
        '
        'DataGridViewTextBoxColumn223
        '
        Me.DataGridViewTextBoxColumn223.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn223.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn223.Name = "DataGridViewTextBoxColumn223"
        Me.DataGridViewTextBoxColumn223.ReadOnly = True
        '
        'DataGridViewTextBoxColumn224
        '
        Me.DataGridViewTextBoxColumn224.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn224.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn224.Name = "DataGridViewTextBoxColumn224"
        Me.DataGridViewTextBoxColumn224.ReadOnly = True
        Me.DataGridViewTextBoxColumn224.Visible = False
        '
        'DataGridViewTextBoxColumn225
        '
        Me.DataGridViewTextBoxColumn225.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn225.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn225.Name = "DataGridViewTextBoxColumn225"
        Me.DataGridViewTextBoxColumn225.ReadOnly = True
        Me.DataGridViewTextBoxColumn225.Visible = False
        '
        'DataGridViewTextBoxColumn208
        '
        Me.DataGridViewTextBoxColumn208.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn208.HeaderText = "id"
        Me.DataGridViewTextBoxColumn208.Name = "DataGridViewTextBoxColumn208"
        Me.DataGridViewTextBoxColumn208.ReadOnly = True
        Me.DataGridViewTextBoxColumn208.Visible = False
        '
        'DataGridViewTextBoxColumn209
        '
        Me.DataGridViewTextBoxColumn209.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn209.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn209.Name = "DataGridViewTextBoxColumn209"
        Me.DataGridViewTextBoxColumn209.ReadOnly = True
        Me.DataGridViewTextBoxColumn209.Width = 70
        '
        'DataGridViewTextBoxColumn210
        '
        Me.DataGridViewTextBoxColumn210.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn210.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn210.Name = "DataGridViewTextBoxColumn210"
        Me.DataGridViewTextBoxColumn210.ReadOnly = True
        Me.DataGridViewTextBoxColumn210.Width = 40
        '
        'DataGridViewTextBoxColumn211
        '
        Me.DataGridViewTextBoxColumn211.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn211.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn211.Name = "DataGridViewTextBoxColumn211"
        Me.DataGridViewTextBoxColumn211.ReadOnly = True
        Me.DataGridViewTextBoxColumn211.Width = 60
        '
        'DataGridViewTextBoxColumn212
        '
        Me.DataGridViewTextBoxColumn212.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn212.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn212.Name = "DataGridViewTextBoxColumn212"
        Me.DataGridViewTextBoxColumn212.ReadOnly = True
        Me.DataGridViewTextBoxColumn212.Width = 70
        '
        'DataGridViewTextBoxColumn213
        '
        Me.DataGridViewTextBoxColumn213.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn213.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn213.Name = "DataGridViewTextBoxColumn213"
        Me.DataGridViewTextBoxColumn213.ReadOnly = True
        Me.DataGridViewTextBoxColumn213.Width = 70
        '
        'DataGridViewTextBoxColumn214
        '
        Me.DataGridViewTextBoxColumn214.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn214.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn214.Name = "DataGridViewTextBoxColumn214"
        Me.DataGridViewTextBoxColumn214.ReadOnly = True
        '
        'DataGridViewTextBoxColumn215
        '
        Me.DataGridViewTextBoxColumn215.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn215.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn215.Name = "DataGridViewTextBoxColumn215"
        Me.DataGridViewTextBoxColumn215.ReadOnly = True
        Me.DataGridViewTextBoxColumn215.Visible = False
        '
        'DataGridViewTextBoxColumn216
        '
        Me.DataGridViewTextBoxColumn216.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn216.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn216.Name = "DataGridViewTextBoxColumn216"
        Me.DataGridViewTextBoxColumn216.ReadOnly = True
        Me.DataGridViewTextBoxColumn216.Visible = False
        '
        'DataGridViewTextBoxColumn199
        '
        Me.DataGridViewTextBoxColumn199.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn199.HeaderText = "id"
        Me.DataGridViewTextBoxColumn199.Name = "DataGridViewTextBoxColumn199"
        Me.DataGridViewTextBoxColumn199.ReadOnly = True
        Me.DataGridViewTextBoxColumn199.Visible = False
        '
        'DataGridViewTextBoxColumn200
        '
        Me.DataGridViewTextBoxColumn200.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn200.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn200.Name = "DataGridViewTextBoxColumn200"
        Me.DataGridViewTextBoxColumn200.ReadOnly = True
        Me.DataGridViewTextBoxColumn200.Width = 70
        '
        'DataGridViewTextBoxColumn201
        '
        Me.DataGridViewTextBoxColumn201.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn201.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn201.Name = "DataGridViewTextBoxColumn201"
        Me.DataGridViewTextBoxColumn201.ReadOnly = True
        Me.DataGridViewTextBoxColumn201.Width = 40
        '
        'DataGridViewTextBoxColumn202
        '
        Me.DataGridViewTextBoxColumn202.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn202.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn202.Name = "DataGridViewTextBoxColumn202"
        Me.DataGridViewTextBoxColumn202.ReadOnly = True
        Me.DataGridViewTextBoxColumn202.Width = 60
        '
        'DataGridViewTextBoxColumn203
        '
        Me.DataGridViewTextBoxColumn203.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn203.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn203.Name = "DataGridViewTextBoxColumn203"
        Me.DataGridViewTextBoxColumn203.ReadOnly = True
        Me.DataGridViewTextBoxColumn203.Width = 70
        '
        'DataGridViewTextBoxColumn204
        '
        Me.DataGridViewTextBoxColumn204.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn204.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn204.Name = "DataGridViewTextBoxColumn204"
        Me.DataGridViewTextBoxColumn204.ReadOnly = True
        Me.DataGridViewTextBoxColumn204.Width = 70
        '
        'DataGridViewTextBoxColumn205
        '
        Me.DataGridViewTextBoxColumn205.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn205.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn205.Name = "DataGridViewTextBoxColumn205"
        Me.DataGridViewTextBoxColumn205.ReadOnly = True
        '
        'DataGridViewTextBoxColumn206
        '
        Me.DataGridViewTextBoxColumn206.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn206.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn206.Name = "DataGridViewTextBoxColumn206"
        Me.DataGridViewTextBoxColumn206.ReadOnly = True
        Me.DataGridViewTextBoxColumn206.Visible = False
        '
        'DataGridViewTextBoxColumn207
        '
        Me.DataGridViewTextBoxColumn207.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn207.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn207.Name = "DataGridViewTextBoxColumn207"
        Me.DataGridViewTextBoxColumn207.ReadOnly = True
        Me.DataGridViewTextBoxColumn207.Visible = False
        '
        'DataGridViewTextBoxColumn190
        '
        Me.DataGridViewTextBoxColumn190.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn190.HeaderText = "id"
        Me.DataGridViewTextBoxColumn190.Name = "DataGridViewTextBoxColumn190"
        Me.DataGridViewTextBoxColumn190.ReadOnly = True
        Me.DataGridViewTextBoxColumn190.Visible = False
        '
        'DataGridViewTextBoxColumn191
        '
        Me.DataGridViewTextBoxColumn191.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn191.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn191.Name = "DataGridViewTextBoxColumn191"
        Me.DataGridViewTextBoxColumn191.ReadOnly = True
        Me.DataGridViewTextBoxColumn191.Width = 70
        '
        'DataGridViewTextBoxColumn192
        '
        Me.DataGridViewTextBoxColumn192.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn192.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn192.Name = "DataGridViewTextBoxColumn192"
        Me.DataGridViewTextBoxColumn192.ReadOnly = True
        Me.DataGridViewTextBoxColumn192.Width = 40
        '
        'DataGridViewTextBoxColumn193
        '
        Me.DataGridViewTextBoxColumn193.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn193.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn193.Name = "DataGridViewTextBoxColumn193"
        Me.DataGridViewTextBoxColumn193.ReadOnly = True
        Me.DataGridViewTextBoxColumn193.Width = 60
        '
        'DataGridViewTextBoxColumn194
        '
        Me.DataGridViewTextBoxColumn194.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn194.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn194.Name = "DataGridViewTextBoxColumn194"
        Me.DataGridViewTextBoxColumn194.ReadOnly = True
        Me.DataGridViewTextBoxColumn194.Width = 70
        '
        'DataGridViewTextBoxColumn195
        '
        Me.DataGridViewTextBoxColumn195.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn195.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn195.Name = "DataGridViewTextBoxColumn195"
        Me.DataGridViewTextBoxColumn195.ReadOnly = True
        Me.DataGridViewTextBoxColumn195.Width = 70
        '
        'DataGridViewTextBoxColumn196
        '
        Me.DataGridViewTextBoxColumn196.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn196.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn196.Name = "DataGridViewTextBoxColumn196"
        Me.DataGridViewTextBoxColumn196.ReadOnly = True
        '
        'DataGridViewTextBoxColumn197
        '
        Me.DataGridViewTextBoxColumn197.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn197.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn197.Name = "DataGridViewTextBoxColumn197"
        Me.DataGridViewTextBoxColumn197.ReadOnly = True
        Me.DataGridViewTextBoxColumn197.Visible = False
        '
        'DataGridViewTextBoxColumn198
        '
        Me.DataGridViewTextBoxColumn198.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn198.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn198.Name = "DataGridViewTextBoxColumn198"
        Me.DataGridViewTextBoxColumn198.ReadOnly = True
        Me.DataGridViewTextBoxColumn198.Visible = False
        '
        'DataGridViewTextBoxColumn181
        '
        Me.DataGridViewTextBoxColumn181.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn181.HeaderText = "id"
        Me.DataGridViewTextBoxColumn181.Name = "DataGridViewTextBoxColumn181"
        Me.DataGridViewTextBoxColumn181.ReadOnly = True
        Me.DataGridViewTextBoxColumn181.Visible = False
        '
        'DataGridViewTextBoxColumn182
        '
        Me.DataGridViewTextBoxColumn182.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn182.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn182.Name = "DataGridViewTextBoxColumn182"
        Me.DataGridViewTextBoxColumn182.ReadOnly = True
        Me.DataGridViewTextBoxColumn182.Width = 70
        '
        'DataGridViewTextBoxColumn183
        '
        Me.DataGridViewTextBoxColumn183.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn183.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn183.Name = "DataGridViewTextBoxColumn183"
        Me.DataGridViewTextBoxColumn183.ReadOnly = True
        Me.DataGridViewTextBoxColumn183.Width = 40
        '
        'DataGridViewTextBoxColumn184
        '
        Me.DataGridViewTextBoxColumn184.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn184.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn184.Name = "DataGridViewTextBoxColumn184"
        Me.DataGridViewTextBoxColumn184.ReadOnly = True
        Me.DataGridViewTextBoxColumn184.Width = 60
        '
        'DataGridViewTextBoxColumn185
        '
        Me.DataGridViewTextBoxColumn185.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn185.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn185.Name = "DataGridViewTextBoxColumn185"
        Me.DataGridViewTextBoxColumn185.ReadOnly = True
        Me.DataGridViewTextBoxColumn185.Width = 70
        '
        'DataGridViewTextBoxColumn186
        '
        Me.DataGridViewTextBoxColumn186.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn186.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn186.Name = "DataGridViewTextBoxColumn186"
        Me.DataGridViewTextBoxColumn186.ReadOnly = True
        Me.DataGridViewTextBoxColumn186.Width = 70
        '
        'DataGridViewTextBoxColumn187
        '
        Me.DataGridViewTextBoxColumn187.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn187.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn187.Name = "DataGridViewTextBoxColumn187"
        Me.DataGridViewTextBoxColumn187.ReadOnly = True
        '
        'DataGridViewTextBoxColumn188
        '
        Me.DataGridViewTextBoxColumn188.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn188.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn188.Name = "DataGridViewTextBoxColumn188"
        Me.DataGridViewTextBoxColumn188.ReadOnly = True
        Me.DataGridViewTextBoxColumn188.Visible = False
        '
        'DataGridViewTextBoxColumn189
        '
        Me.DataGridViewTextBoxColumn189.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn189.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn189.Name = "DataGridViewTextBoxColumn189"
        Me.DataGridViewTextBoxColumn189.ReadOnly = True
        Me.DataGridViewTextBoxColumn189.Visible = False
        '
        'DataGridViewTextBoxColumn172
        '
        Me.DataGridViewTextBoxColumn172.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn172.HeaderText = "id"
        Me.DataGridViewTextBoxColumn172.Name = "DataGridViewTextBoxColumn172"
        Me.DataGridViewTextBoxColumn172.ReadOnly = True
        Me.DataGridViewTextBoxColumn172.Visible = False
        '
        'DataGridViewTextBoxColumn173
        '
        Me.DataGridViewTextBoxColumn173.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn173.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn173.Name = "DataGridViewTextBoxColumn173"
        Me.DataGridViewTextBoxColumn173.ReadOnly = True
        Me.DataGridViewTextBoxColumn173.Width = 70
        '
        'DataGridViewTextBoxColumn174
        '
        Me.DataGridViewTextBoxColumn174.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn174.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn174.Name = "DataGridViewTextBoxColumn174"
        Me.DataGridViewTextBoxColumn174.ReadOnly = True
        Me.DataGridViewTextBoxColumn174.Width = 40
        '
        'DataGridViewTextBoxColumn175
        '
        Me.DataGridViewTextBoxColumn175.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn175.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn175.Name = "DataGridViewTextBoxColumn175"
        Me.DataGridViewTextBoxColumn175.ReadOnly = True
        Me.DataGridViewTextBoxColumn175.Width = 60
        '
        'DataGridViewTextBoxColumn176
        '
        Me.DataGridViewTextBoxColumn176.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn176.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn176.Name = "DataGridViewTextBoxColumn176"
        Me.DataGridViewTextBoxColumn176.ReadOnly = True
        Me.DataGridViewTextBoxColumn176.Width = 70
        '
        'DataGridViewTextBoxColumn177
        '
        Me.DataGridViewTextBoxColumn177.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn177.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn177.Name = "DataGridViewTextBoxColumn177"
        Me.DataGridViewTextBoxColumn177.ReadOnly = True
        Me.DataGridViewTextBoxColumn177.Width = 70
        '
        'DataGridViewTextBoxColumn178
        '
        Me.DataGridViewTextBoxColumn178.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn178.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn178.Name = "DataGridViewTextBoxColumn178"
        Me.DataGridViewTextBoxColumn178.ReadOnly = True
        '
        'DataGridViewTextBoxColumn179
        '
        Me.DataGridViewTextBoxColumn179.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn179.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn179.Name = "DataGridViewTextBoxColumn179"
        Me.DataGridViewTextBoxColumn179.ReadOnly = True
        Me.DataGridViewTextBoxColumn179.Visible = False
        '
        'DataGridViewTextBoxColumn180
        '
        Me.DataGridViewTextBoxColumn180.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn180.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn180.Name = "DataGridViewTextBoxColumn180"
        Me.DataGridViewTextBoxColumn180.ReadOnly = True
        Me.DataGridViewTextBoxColumn180.Visible = False
        '
        'DataGridViewTextBoxColumn163
        '
        Me.DataGridViewTextBoxColumn163.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn163.HeaderText = "id"
        Me.DataGridViewTextBoxColumn163.Name = "DataGridViewTextBoxColumn163"
        Me.DataGridViewTextBoxColumn163.ReadOnly = True
        Me.DataGridViewTextBoxColumn163.Visible = False
        '
        'DataGridViewTextBoxColumn164
        '
        Me.DataGridViewTextBoxColumn164.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn164.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn164.Name = "DataGridViewTextBoxColumn164"
        Me.DataGridViewTextBoxColumn164.ReadOnly = True
        Me.DataGridViewTextBoxColumn164.Width = 70
        '
        'DataGridViewTextBoxColumn165
        '
        Me.DataGridViewTextBoxColumn165.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn165.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn165.Name = "DataGridViewTextBoxColumn165"
        Me.DataGridViewTextBoxColumn165.ReadOnly = True
        Me.DataGridViewTextBoxColumn165.Width = 40
        '
        'DataGridViewTextBoxColumn166
        '
        Me.DataGridViewTextBoxColumn166.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn166.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn166.Name = "DataGridViewTextBoxColumn166"
        Me.DataGridViewTextBoxColumn166.ReadOnly = True
        Me.DataGridViewTextBoxColumn166.Width = 60
        '
        'DataGridViewTextBoxColumn167
        '
        Me.DataGridViewTextBoxColumn167.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn167.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn167.Name = "DataGridViewTextBoxColumn167"
        Me.DataGridViewTextBoxColumn167.ReadOnly = True
        Me.DataGridViewTextBoxColumn167.Width = 70
        '
        'DataGridViewTextBoxColumn168
        '
        Me.DataGridViewTextBoxColumn168.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn168.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn168.Name = "DataGridViewTextBoxColumn168"
        Me.DataGridViewTextBoxColumn168.ReadOnly = True
        Me.DataGridViewTextBoxColumn168.Width = 70
        '
        'DataGridViewTextBoxColumn169
        '
        Me.DataGridViewTextBoxColumn169.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn169.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn169.Name = "DataGridViewTextBoxColumn169"
        Me.DataGridViewTextBoxColumn169.ReadOnly = True
        '
        'DataGridViewTextBoxColumn170
        '
        Me.DataGridViewTextBoxColumn170.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn170.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn170.Name = "DataGridViewTextBoxColumn170"
        Me.DataGridViewTextBoxColumn170.ReadOnly = True
        Me.DataGridViewTextBoxColumn170.Visible = False
        '
        'DataGridViewTextBoxColumn171
        '
        Me.DataGridViewTextBoxColumn171.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn171.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn171.Name = "DataGridViewTextBoxColumn171"
        Me.DataGridViewTextBoxColumn171.ReadOnly = True
        Me.DataGridViewTextBoxColumn171.Visible = False
        '
        'DataGridViewTextBoxColumn154
        '
        Me.DataGridViewTextBoxColumn154.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn154.HeaderText = "id"
        Me.DataGridViewTextBoxColumn154.Name = "DataGridViewTextBoxColumn154"
        Me.DataGridViewTextBoxColumn154.ReadOnly = True
        Me.DataGridViewTextBoxColumn154.Visible = False
        '
        'DataGridViewTextBoxColumn155
        '
        Me.DataGridViewTextBoxColumn155.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn155.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn155.Name = "DataGridViewTextBoxColumn155"
        Me.DataGridViewTextBoxColumn155.ReadOnly = True
        Me.DataGridViewTextBoxColumn155.Width = 70
        '
        'DataGridViewTextBoxColumn156
        '
        Me.DataGridViewTextBoxColumn156.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn156.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn156.Name = "DataGridViewTextBoxColumn156"
        Me.DataGridViewTextBoxColumn156.ReadOnly = True
        Me.DataGridViewTextBoxColumn156.Width = 40
        '
        'DataGridViewTextBoxColumn157
        '
        Me.DataGridViewTextBoxColumn157.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn157.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn157.Name = "DataGridViewTextBoxColumn157"
        Me.DataGridViewTextBoxColumn157.ReadOnly = True
        Me.DataGridViewTextBoxColumn157.Width = 60
        '
        'DataGridViewTextBoxColumn158
        '
        Me.DataGridViewTextBoxColumn158.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn158.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn158.Name = "DataGridViewTextBoxColumn158"
        Me.DataGridViewTextBoxColumn158.ReadOnly = True
        Me.DataGridViewTextBoxColumn158.Width = 70
        '
        'DataGridViewTextBoxColumn159
        '
        Me.DataGridViewTextBoxColumn159.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn159.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn159.Name = "DataGridViewTextBoxColumn159"
        Me.DataGridViewTextBoxColumn159.ReadOnly = True
        Me.DataGridViewTextBoxColumn159.Width = 70
        '
        'DataGridViewTextBoxColumn160
        '
        Me.DataGridViewTextBoxColumn160.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn160.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn160.Name = "DataGridViewTextBoxColumn160"
        Me.DataGridViewTextBoxColumn160.ReadOnly = True
        '
        'DataGridViewTextBoxColumn161
        '
        Me.DataGridViewTextBoxColumn161.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn161.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn161.Name = "DataGridViewTextBoxColumn161"
        Me.DataGridViewTextBoxColumn161.ReadOnly = True
        Me.DataGridViewTextBoxColumn161.Visible = False
        '
        'DataGridViewTextBoxColumn162
        '
        Me.DataGridViewTextBoxColumn162.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn162.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn162.Name = "DataGridViewTextBoxColumn162"
        Me.DataGridViewTextBoxColumn162.ReadOnly = True
        Me.DataGridViewTextBoxColumn162.Visible = False
        '
        'DataGridViewTextBoxColumn145
        '
        Me.DataGridViewTextBoxColumn145.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn145.HeaderText = "id"
        Me.DataGridViewTextBoxColumn145.Name = "DataGridViewTextBoxColumn145"
        Me.DataGridViewTextBoxColumn145.ReadOnly = True
        Me.DataGridViewTextBoxColumn145.Visible = False
        '
        'DataGridViewTextBoxColumn146
        '
        Me.DataGridViewTextBoxColumn146.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn146.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn146.Name = "DataGridViewTextBoxColumn146"
        Me.DataGridViewTextBoxColumn146.ReadOnly = True
        Me.DataGridViewTextBoxColumn146.Width = 70
        '
        'DataGridViewTextBoxColumn147
        '
        Me.DataGridViewTextBoxColumn147.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn147.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn147.Name = "DataGridViewTextBoxColumn147"
        Me.DataGridViewTextBoxColumn147.ReadOnly = True
        Me.DataGridViewTextBoxColumn147.Width = 40
        '
        'DataGridViewTextBoxColumn148
        '
        Me.DataGridViewTextBoxColumn148.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn148.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn148.Name = "DataGridViewTextBoxColumn148"
        Me.DataGridViewTextBoxColumn148.ReadOnly = True
        Me.DataGridViewTextBoxColumn148.Width = 60
        '
        'DataGridViewTextBoxColumn149
        '
        Me.DataGridViewTextBoxColumn149.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn149.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn149.Name = "DataGridViewTextBoxColumn149"
        Me.DataGridViewTextBoxColumn149.ReadOnly = True
        Me.DataGridViewTextBoxColumn149.Width = 70
        '
        'DataGridViewTextBoxColumn150
        '
        Me.DataGridViewTextBoxColumn150.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn150.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn150.Name = "DataGridViewTextBoxColumn150"
        Me.DataGridViewTextBoxColumn150.ReadOnly = True
        Me.DataGridViewTextBoxColumn150.Width = 70
        '
        'DataGridViewTextBoxColumn151
        '
        Me.DataGridViewTextBoxColumn151.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn151.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn151.Name = "DataGridViewTextBoxColumn151"
        Me.DataGridViewTextBoxColumn151.ReadOnly = True
        '
        'DataGridViewTextBoxColumn152
        '
        Me.DataGridViewTextBoxColumn152.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn152.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn152.Name = "DataGridViewTextBoxColumn152"
        Me.DataGridViewTextBoxColumn152.ReadOnly = True
        Me.DataGridViewTextBoxColumn152.Visible = False
        '
        'DataGridViewTextBoxColumn153
        '
        Me.DataGridViewTextBoxColumn153.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn153.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn153.Name = "DataGridViewTextBoxColumn153"
        Me.DataGridViewTextBoxColumn153.ReadOnly = True
        Me.DataGridViewTextBoxColumn153.Visible = False
        '
        'DataGridViewTextBoxColumn136
        '
        Me.DataGridViewTextBoxColumn136.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn136.HeaderText = "id"
        Me.DataGridViewTextBoxColumn136.Name = "DataGridViewTextBoxColumn136"
        Me.DataGridViewTextBoxColumn136.ReadOnly = True
        Me.DataGridViewTextBoxColumn136.Visible = False
        '
        'DataGridViewTextBoxColumn137
        '
        Me.DataGridViewTextBoxColumn137.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn137.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn137.Name = "DataGridViewTextBoxColumn137"
        Me.DataGridViewTextBoxColumn137.ReadOnly = True
        Me.DataGridViewTextBoxColumn137.Width = 70
        '
        'DataGridViewTextBoxColumn138
        '
        Me.DataGridViewTextBoxColumn138.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn138.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn138.Name = "DataGridViewTextBoxColumn138"
        Me.DataGridViewTextBoxColumn138.ReadOnly = True
        Me.DataGridViewTextBoxColumn138.Width = 40
        '
        'DataGridViewTextBoxColumn139
        '
        Me.DataGridViewTextBoxColumn139.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn139.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn139.Name = "DataGridViewTextBoxColumn139"
        Me.DataGridViewTextBoxColumn139.ReadOnly = True
        Me.DataGridViewTextBoxColumn139.Width = 60
        '
        'DataGridViewTextBoxColumn140
        '
        Me.DataGridViewTextBoxColumn140.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn140.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn140.Name = "DataGridViewTextBoxColumn140"
        Me.DataGridViewTextBoxColumn140.ReadOnly = True
        Me.DataGridViewTextBoxColumn140.Width = 70
        '
        'DataGridViewTextBoxColumn141
        '
        Me.DataGridViewTextBoxColumn141.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn141.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn141.Name = "DataGridViewTextBoxColumn141"
        Me.DataGridViewTextBoxColumn141.ReadOnly = True
        Me.DataGridViewTextBoxColumn141.Width = 70
        '
        'DataGridViewTextBoxColumn142
        '
        Me.DataGridViewTextBoxColumn142.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn142.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn142.Name = "DataGridViewTextBoxColumn142"
        Me.DataGridViewTextBoxColumn142.ReadOnly = True
        '
        'DataGridViewTextBoxColumn143
        '
        Me.DataGridViewTextBoxColumn143.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn143.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn143.Name = "DataGridViewTextBoxColumn143"
        Me.DataGridViewTextBoxColumn143.ReadOnly = True
        Me.DataGridViewTextBoxColumn143.Visible = False
        '
        'DataGridViewTextBoxColumn144
        '
        Me.DataGridViewTextBoxColumn144.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn144.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn144.Name = "DataGridViewTextBoxColumn144"
        Me.DataGridViewTextBoxColumn144.ReadOnly = True
        Me.DataGridViewTextBoxColumn144.Visible = False
        '
        'DataGridViewTextBoxColumn127
        '
        Me.DataGridViewTextBoxColumn127.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn127.HeaderText = "id"
        Me.DataGridViewTextBoxColumn127.Name = "DataGridViewTextBoxColumn127"
        Me.DataGridViewTextBoxColumn127.ReadOnly = True
        Me.DataGridViewTextBoxColumn127.Visible = False
        '
        'DataGridViewTextBoxColumn128
        '
        Me.DataGridViewTextBoxColumn128.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn128.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn128.Name = "DataGridViewTextBoxColumn128"
        Me.DataGridViewTextBoxColumn128.ReadOnly = True
        Me.DataGridViewTextBoxColumn128.Width = 70
        '
        'DataGridViewTextBoxColumn129
        '
        Me.DataGridViewTextBoxColumn129.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn129.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn129.Name = "DataGridViewTextBoxColumn129"
        Me.DataGridViewTextBoxColumn129.ReadOnly = True
        Me.DataGridViewTextBoxColumn129.Width = 40
        '
        'DataGridViewTextBoxColumn130
        '
        Me.DataGridViewTextBoxColumn130.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn130.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn130.Name = "DataGridViewTextBoxColumn130"
        Me.DataGridViewTextBoxColumn130.ReadOnly = True
        Me.DataGridViewTextBoxColumn130.Width = 60
        '
        'DataGridViewTextBoxColumn131
        '
        Me.DataGridViewTextBoxColumn131.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn131.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn131.Name = "DataGridViewTextBoxColumn131"
        Me.DataGridViewTextBoxColumn131.ReadOnly = True
        Me.DataGridViewTextBoxColumn131.Width = 70
        '
        'DataGridViewTextBoxColumn132
        '
        Me.DataGridViewTextBoxColumn132.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn132.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn132.Name = "DataGridViewTextBoxColumn132"
        Me.DataGridViewTextBoxColumn132.ReadOnly = True
        Me.DataGridViewTextBoxColumn132.Width = 70
        '
        'DataGridViewTextBoxColumn133
        '
        Me.DataGridViewTextBoxColumn133.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn133.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn133.Name = "DataGridViewTextBoxColumn133"
        Me.DataGridViewTextBoxColumn133.ReadOnly = True
        '
        'DataGridViewTextBoxColumn134
        '
        Me.DataGridViewTextBoxColumn134.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn134.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn134.Name = "DataGridViewTextBoxColumn134"
        Me.DataGridViewTextBoxColumn134.ReadOnly = True
        Me.DataGridViewTextBoxColumn134.Visible = False
        '
        'DataGridViewTextBoxColumn135
        '
        Me.DataGridViewTextBoxColumn135.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn135.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn135.Name = "DataGridViewTextBoxColumn135"
        Me.DataGridViewTextBoxColumn135.ReadOnly = True
        Me.DataGridViewTextBoxColumn135.Visible = False
        '
        'DataGridViewTextBoxColumn118
        '
        Me.DataGridViewTextBoxColumn118.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn118.HeaderText = "id"
        Me.DataGridViewTextBoxColumn118.Name = "DataGridViewTextBoxColumn118"
        Me.DataGridViewTextBoxColumn118.ReadOnly = True
        Me.DataGridViewTextBoxColumn118.Visible = False
        '
        'DataGridViewTextBoxColumn119
        '
        Me.DataGridViewTextBoxColumn119.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn119.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn119.Name = "DataGridViewTextBoxColumn119"
        Me.DataGridViewTextBoxColumn119.ReadOnly = True
        Me.DataGridViewTextBoxColumn119.Width = 70
        '
        'DataGridViewTextBoxColumn120
        '
        Me.DataGridViewTextBoxColumn120.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn120.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn120.Name = "DataGridViewTextBoxColumn120"
        Me.DataGridViewTextBoxColumn120.ReadOnly = True
        Me.DataGridViewTextBoxColumn120.Width = 40
        '
        'DataGridViewTextBoxColumn121
        '
        Me.DataGridViewTextBoxColumn121.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn121.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn121.Name = "DataGridViewTextBoxColumn121"
        Me.DataGridViewTextBoxColumn121.ReadOnly = True
        Me.DataGridViewTextBoxColumn121.Width = 60
        '
        'DataGridViewTextBoxColumn122
        '
        Me.DataGridViewTextBoxColumn122.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn122.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn122.Name = "DataGridViewTextBoxColumn122"
        Me.DataGridViewTextBoxColumn122.ReadOnly = True
        Me.DataGridViewTextBoxColumn122.Width = 70
        '
        'DataGridViewTextBoxColumn123
        '
        Me.DataGridViewTextBoxColumn123.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn123.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn123.Name = "DataGridViewTextBoxColumn123"
        Me.DataGridViewTextBoxColumn123.ReadOnly = True
        Me.DataGridViewTextBoxColumn123.Width = 70
        '
        'DataGridViewTextBoxColumn124
        '
        Me.DataGridViewTextBoxColumn124.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn124.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn124.Name = "DataGridViewTextBoxColumn124"
        Me.DataGridViewTextBoxColumn124.ReadOnly = True
        '
        'DataGridViewTextBoxColumn125
        '
        Me.DataGridViewTextBoxColumn125.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn125.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn125.Name = "DataGridViewTextBoxColumn125"
        Me.DataGridViewTextBoxColumn125.ReadOnly = True
        Me.DataGridViewTextBoxColumn125.Visible = False
        '
        'DataGridViewTextBoxColumn126
        '
        Me.DataGridViewTextBoxColumn126.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn126.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn126.Name = "DataGridViewTextBoxColumn126"
        Me.DataGridViewTextBoxColumn126.ReadOnly = True
        Me.DataGridViewTextBoxColumn126.Visible = False
        '
        'DataGridViewTextBoxColumn109
        '
        Me.DataGridViewTextBoxColumn109.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn109.HeaderText = "id"
        Me.DataGridViewTextBoxColumn109.Name = "DataGridViewTextBoxColumn109"
        Me.DataGridViewTextBoxColumn109.ReadOnly = True
        Me.DataGridViewTextBoxColumn109.Visible = False
        '
        'DataGridViewTextBoxColumn110
        '
        Me.DataGridViewTextBoxColumn110.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn110.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn110.Name = "DataGridViewTextBoxColumn110"
        Me.DataGridViewTextBoxColumn110.ReadOnly = True
        Me.DataGridViewTextBoxColumn110.Width = 70
        '
        'DataGridViewTextBoxColumn111
        '
        Me.DataGridViewTextBoxColumn111.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn111.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn111.Name = "DataGridViewTextBoxColumn111"
        Me.DataGridViewTextBoxColumn111.ReadOnly = True
        Me.DataGridViewTextBoxColumn111.Width = 40
        '
        'DataGridViewTextBoxColumn112
        '
        Me.DataGridViewTextBoxColumn112.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn112.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn112.Name = "DataGridViewTextBoxColumn112"
        Me.DataGridViewTextBoxColumn112.ReadOnly = True
        Me.DataGridViewTextBoxColumn112.Width = 60
        '
        'DataGridViewTextBoxColumn113
        '
        Me.DataGridViewTextBoxColumn113.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn113.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn113.Name = "DataGridViewTextBoxColumn113"
        Me.DataGridViewTextBoxColumn113.ReadOnly = True
        Me.DataGridViewTextBoxColumn113.Width = 70
        '
        'DataGridViewTextBoxColumn114
        '
        Me.DataGridViewTextBoxColumn114.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn114.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn114.Name = "DataGridViewTextBoxColumn114"
        Me.DataGridViewTextBoxColumn114.ReadOnly = True
        Me.DataGridViewTextBoxColumn114.Width = 70
        '
        'DataGridViewTextBoxColumn115
        '
        Me.DataGridViewTextBoxColumn115.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn115.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn115.Name = "DataGridViewTextBoxColumn115"
        Me.DataGridViewTextBoxColumn115.ReadOnly = True
        '
        'DataGridViewTextBoxColumn116
        '
        Me.DataGridViewTextBoxColumn116.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn116.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn116.Name = "DataGridViewTextBoxColumn116"
        Me.DataGridViewTextBoxColumn116.ReadOnly = True
        Me.DataGridViewTextBoxColumn116.Visible = False
        '
        'DataGridViewTextBoxColumn117
        '
        Me.DataGridViewTextBoxColumn117.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn117.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn117.Name = "DataGridViewTextBoxColumn117"
        Me.DataGridViewTextBoxColumn117.ReadOnly = True
        Me.DataGridViewTextBoxColumn117.Visible = False
        '
        'DataGridViewTextBoxColumn100
        '
        Me.DataGridViewTextBoxColumn100.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn100.HeaderText = "id"
        Me.DataGridViewTextBoxColumn100.Name = "DataGridViewTextBoxColumn100"
        Me.DataGridViewTextBoxColumn100.ReadOnly = True
        Me.DataGridViewTextBoxColumn100.Visible = False
        '
        'DataGridViewTextBoxColumn101
        '
        Me.DataGridViewTextBoxColumn101.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn101.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn101.Name = "DataGridViewTextBoxColumn101"
        Me.DataGridViewTextBoxColumn101.ReadOnly = True
        Me.DataGridViewTextBoxColumn101.Width = 70
        '
        'DataGridViewTextBoxColumn102
        '
        Me.DataGridViewTextBoxColumn102.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn102.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn102.Name = "DataGridViewTextBoxColumn102"
        Me.DataGridViewTextBoxColumn102.ReadOnly = True
        Me.DataGridViewTextBoxColumn102.Width = 40
        '
        'DataGridViewTextBoxColumn103
        '
        Me.DataGridViewTextBoxColumn103.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn103.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn103.Name = "DataGridViewTextBoxColumn103"
        Me.DataGridViewTextBoxColumn103.ReadOnly = True
        Me.DataGridViewTextBoxColumn103.Width = 60
        '
        'DataGridViewTextBoxColumn104
        '
        Me.DataGridViewTextBoxColumn104.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn104.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn104.Name = "DataGridViewTextBoxColumn104"
        Me.DataGridViewTextBoxColumn104.ReadOnly = True
        Me.DataGridViewTextBoxColumn104.Width = 70
        '
        'DataGridViewTextBoxColumn105
        '
        Me.DataGridViewTextBoxColumn105.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn105.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn105.Name = "DataGridViewTextBoxColumn105"
        Me.DataGridViewTextBoxColumn105.ReadOnly = True
        Me.DataGridViewTextBoxColumn105.Width = 70
        '
        'DataGridViewTextBoxColumn106
        '
        Me.DataGridViewTextBoxColumn106.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn106.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn106.Name = "DataGridViewTextBoxColumn106"
        Me.DataGridViewTextBoxColumn106.ReadOnly = True
        '
        'DataGridViewTextBoxColumn107
        '
        Me.DataGridViewTextBoxColumn107.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn107.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn107.Name = "DataGridViewTextBoxColumn107"
        Me.DataGridViewTextBoxColumn107.ReadOnly = True
        Me.DataGridViewTextBoxColumn107.Visible = False
        '
        'DataGridViewTextBoxColumn108
        '
        Me.DataGridViewTextBoxColumn108.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn108.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn108.Name = "DataGridViewTextBoxColumn108"
        Me.DataGridViewTextBoxColumn108.ReadOnly = True
        Me.DataGridViewTextBoxColumn108.Visible = False
        '
        'DataGridViewTextBoxColumn91
        '
        Me.DataGridViewTextBoxColumn91.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn91.HeaderText = "id"
        Me.DataGridViewTextBoxColumn91.Name = "DataGridViewTextBoxColumn91"
        Me.DataGridViewTextBoxColumn91.ReadOnly = True
        Me.DataGridViewTextBoxColumn91.Visible = False
        '
        'DataGridViewTextBoxColumn92
        '
        Me.DataGridViewTextBoxColumn92.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn92.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn92.Name = "DataGridViewTextBoxColumn92"
        Me.DataGridViewTextBoxColumn92.ReadOnly = True
        Me.DataGridViewTextBoxColumn92.Width = 70
        '
        'DataGridViewTextBoxColumn93
        '
        Me.DataGridViewTextBoxColumn93.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn93.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        Me.DataGridViewTextBoxColumn93.ReadOnly = True
        Me.DataGridViewTextBoxColumn93.Width = 40
        '
        'DataGridViewTextBoxColumn94
        '
        Me.DataGridViewTextBoxColumn94.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn94.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        Me.DataGridViewTextBoxColumn94.ReadOnly = True
        Me.DataGridViewTextBoxColumn94.Width = 60
        '
        'DataGridViewTextBoxColumn95
        '
        Me.DataGridViewTextBoxColumn95.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn95.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        Me.DataGridViewTextBoxColumn95.ReadOnly = True
        Me.DataGridViewTextBoxColumn95.Width = 70
        '
        'DataGridViewTextBoxColumn96
        '
        Me.DataGridViewTextBoxColumn96.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn96.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        Me.DataGridViewTextBoxColumn96.ReadOnly = True
        Me.DataGridViewTextBoxColumn96.Width = 70
        '
        'DataGridViewTextBoxColumn97
        '
        Me.DataGridViewTextBoxColumn97.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn97.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn97.Name = "DataGridViewTextBoxColumn97"
        Me.DataGridViewTextBoxColumn97.ReadOnly = True
        '
        'DataGridViewTextBoxColumn98
        '
        Me.DataGridViewTextBoxColumn98.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn98.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn98.Name = "DataGridViewTextBoxColumn98"
        Me.DataGridViewTextBoxColumn98.ReadOnly = True
        Me.DataGridViewTextBoxColumn98.Visible = False
        '
        'DataGridViewTextBoxColumn99
        '
        Me.DataGridViewTextBoxColumn99.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn99.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn99.Name = "DataGridViewTextBoxColumn99"
        Me.DataGridViewTextBoxColumn99.ReadOnly = True
        Me.DataGridViewTextBoxColumn99.Visible = False
        '
        'DataGridViewTextBoxColumn82
        '
        Me.DataGridViewTextBoxColumn82.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn82.HeaderText = "id"
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.ReadOnly = True
        Me.DataGridViewTextBoxColumn82.Visible = False
        '
        'DataGridViewTextBoxColumn83
        '
        Me.DataGridViewTextBoxColumn83.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn83.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.ReadOnly = True
        Me.DataGridViewTextBoxColumn83.Width = 70
        '
        'DataGridViewTextBoxColumn84
        '
        Me.DataGridViewTextBoxColumn84.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn84.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.ReadOnly = True
        Me.DataGridViewTextBoxColumn84.Width = 40
        '
        'DataGridViewTextBoxColumn85
        '
        Me.DataGridViewTextBoxColumn85.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn85.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        Me.DataGridViewTextBoxColumn85.ReadOnly = True
        Me.DataGridViewTextBoxColumn85.Width = 60
        '
        'DataGridViewTextBoxColumn86
        '
        Me.DataGridViewTextBoxColumn86.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn86.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.ReadOnly = True
        Me.DataGridViewTextBoxColumn86.Width = 70
        '
        'DataGridViewTextBoxColumn87
        '
        Me.DataGridViewTextBoxColumn87.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn87.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        Me.DataGridViewTextBoxColumn87.ReadOnly = True
        Me.DataGridViewTextBoxColumn87.Width = 70
        '
        'DataGridViewTextBoxColumn88
        '
        Me.DataGridViewTextBoxColumn88.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn88.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.ReadOnly = True
        '
        'DataGridViewTextBoxColumn89
        '
        Me.DataGridViewTextBoxColumn89.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn89.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        Me.DataGridViewTextBoxColumn89.ReadOnly = True
        Me.DataGridViewTextBoxColumn89.Visible = False
        '
        'DataGridViewTextBoxColumn90
        '
        Me.DataGridViewTextBoxColumn90.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn90.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        Me.DataGridViewTextBoxColumn90.ReadOnly = True
        Me.DataGridViewTextBoxColumn90.Visible = False
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn73.HeaderText = "id"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.ReadOnly = True
        Me.DataGridViewTextBoxColumn73.Visible = False
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn74.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.ReadOnly = True
        Me.DataGridViewTextBoxColumn74.Width = 70
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn75.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.ReadOnly = True
        Me.DataGridViewTextBoxColumn75.Width = 40
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn76.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.ReadOnly = True
        Me.DataGridViewTextBoxColumn76.Width = 60
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn77.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        Me.DataGridViewTextBoxColumn77.ReadOnly = True
        Me.DataGridViewTextBoxColumn77.Width = 70
        '
        'DataGridViewTextBoxColumn78
        '
        Me.DataGridViewTextBoxColumn78.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn78.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.ReadOnly = True
        Me.DataGridViewTextBoxColumn78.Width = 70
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn79.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.ReadOnly = True
        '
        'DataGridViewTextBoxColumn80
        '
        Me.DataGridViewTextBoxColumn80.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn80.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.ReadOnly = True
        Me.DataGridViewTextBoxColumn80.Visible = False
        '
        'DataGridViewTextBoxColumn81
        '
        Me.DataGridViewTextBoxColumn81.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn81.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.ReadOnly = True
        Me.DataGridViewTextBoxColumn81.Visible = False
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn64.HeaderText = "id"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        Me.DataGridViewTextBoxColumn64.Visible = False
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn65.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        Me.DataGridViewTextBoxColumn65.Width = 70
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn66.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        Me.DataGridViewTextBoxColumn66.Width = 40
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn67.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        Me.DataGridViewTextBoxColumn67.Width = 60
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn68.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        Me.DataGridViewTextBoxColumn68.Width = 70
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn69.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.ReadOnly = True
        Me.DataGridViewTextBoxColumn69.Width = 70
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn70.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn71.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        Me.DataGridViewTextBoxColumn71.Visible = False
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn72.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.ReadOnly = True
        Me.DataGridViewTextBoxColumn72.Visible = False
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn55.HeaderText = "id"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        Me.DataGridViewTextBoxColumn55.Visible = False
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn56.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        Me.DataGridViewTextBoxColumn56.Width = 70
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn57.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        Me.DataGridViewTextBoxColumn57.Width = 40
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn58.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        Me.DataGridViewTextBoxColumn58.Width = 60
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn59.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        Me.DataGridViewTextBoxColumn59.Width = 70
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn60.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        Me.DataGridViewTextBoxColumn60.Width = 70
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn61.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn62.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        Me.DataGridViewTextBoxColumn62.Visible = False
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn63.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        Me.DataGridViewTextBoxColumn63.Visible = False
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn46.HeaderText = "id"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Visible = False
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn47.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Width = 70
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn48.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Width = 40
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn49.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Width = 60
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn50.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Width = 70
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn51.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Width = 70
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn52.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn53.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        Me.DataGridViewTextBoxColumn53.Visible = False
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn54.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.Visible = False
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn37.HeaderText = "id"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Visible = False
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn38.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Width = 70
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn39.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Width = 40
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn40.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Width = 60
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn41.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Width = 70
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn42.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Width = 70
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn43.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn44.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Visible = False
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn45.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn28.HeaderText = "id"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn29.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 70
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Width = 40
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn31.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Width = 60
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn32.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Width = 70
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn33.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Width = 70
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn34.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn35.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Visible = False
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn36.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn19.HeaderText = "id"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 70
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 40
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 60
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 70
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 70
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn26.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn27.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn10.HeaderText = "id"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "tipo"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 70
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "cod_area"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 40
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "numero"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 60
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "horario_manana"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Mañana"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 70
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "horario_tarde"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Tarde"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 70
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "observaciones"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "entidad_id"
        Me.DataGridViewTextBoxColumn17.HeaderText = "entidad_id"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "EstadoFila"
        Me.DataGridViewTextBoxColumn18.HeaderText = "EstadoFila"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(435, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 13)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Razon Social:"
        '
        'txtRazonSocial
        '
        Me.txtRazonSocial.Location = New System.Drawing.Point(535, 14)
        Me.txtRazonSocial.MaxLength = 60
        Me.txtRazonSocial.Name = "txtRazonSocial"
        Me.txtRazonSocial.Size = New System.Drawing.Size(222, 21)
        Me.txtRazonSocial.TabIndex = 14
        '
        'txtFNombre
        '
        Me.txtFNombre.Location = New System.Drawing.Point(535, 40)
        Me.txtFNombre.MaxLength = 60
        Me.txtFNombre.Name = "txtFNombre"
        Me.txtFNombre.Size = New System.Drawing.Size(222, 21)
        Me.txtFNombre.TabIndex = 15
        '
        'lblFNombre
        '
        Me.lblFNombre.AutoSize = True
        Me.lblFNombre.Location = New System.Drawing.Point(435, 45)
        Me.lblFNombre.Name = "lblFNombre"
        Me.lblFNombre.Size = New System.Drawing.Size(89, 13)
        Me.lblFNombre.TabIndex = 33
        Me.lblFNombre.Text = "Nom Fantasía:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(436, 153)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 13)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Condicion IVA:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(641, 70)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 13)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "Legajo:"
        '
        'txtLegajo
        '
        Me.txtLegajo.Location = New System.Drawing.Point(697, 67)
        Me.txtLegajo.Name = "txtLegajo"
        Me.txtLegajo.Size = New System.Drawing.Size(60, 21)
        Me.txtLegajo.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(436, 127)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "Cupo:"
        '
        'txtCupo
        '
        Me.txtCupo.Location = New System.Drawing.Point(536, 119)
        Me.txtCupo.MaxLength = 15
        Me.txtCupo.Name = "txtCupo"
        Me.txtCupo.Size = New System.Drawing.Size(100, 21)
        Me.txtCupo.TabIndex = 18
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(434, 180)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(98, 13)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "Imp Ganancias:"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AgregarToolStripMenuItem, Me.ModificarToolStripMenuItem, Me.QuitarToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(126, 70)
        '
        'AgregarToolStripMenuItem
        '
        Me.AgregarToolStripMenuItem.Image = CType(resources.GetObject("AgregarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AgregarToolStripMenuItem.Name = "AgregarToolStripMenuItem"
        Me.AgregarToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.AgregarToolStripMenuItem.Text = "Agregar"
        '
        'ModificarToolStripMenuItem
        '
        Me.ModificarToolStripMenuItem.Name = "ModificarToolStripMenuItem"
        Me.ModificarToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.ModificarToolStripMenuItem.Text = "Modificar"
        '
        'QuitarToolStripMenuItem
        '
        Me.QuitarToolStripMenuItem.Image = CType(resources.GetObject("QuitarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.QuitarToolStripMenuItem.Name = "QuitarToolStripMenuItem"
        Me.QuitarToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.QuitarToolStripMenuItem.Text = "Quitar"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'btnCategorias
        '
        Me.btnCategorias.ForeColor = System.Drawing.Color.Black
        Me.btnCategorias.Location = New System.Drawing.Point(437, 229)
        Me.btnCategorias.Name = "btnCategorias"
        Me.btnCategorias.Size = New System.Drawing.Size(84, 23)
        Me.btnCategorias.TabIndex = 23
        Me.btnCategorias.Text = "Categorías"
        Me.btnCategorias.UseVisualStyleBackColor = True
        '
        'ltbCategorias
        '
        Me.ltbCategorias.FormattingEnabled = True
        Me.ltbCategorias.HorizontalScrollbar = True
        Me.ltbCategorias.Location = New System.Drawing.Point(536, 229)
        Me.ltbCategorias.Name = "ltbCategorias"
        Me.ltbCategorias.Size = New System.Drawing.Size(222, 56)
        Me.ltbCategorias.TabIndex = 22
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(435, 75)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 13)
        Me.Label14.TabIndex = 48
        Me.Label14.Text = "CUIT:"
        '
        'txtCuit
        '
        Me.txtCuit.Location = New System.Drawing.Point(535, 67)
        Me.txtCuit.Mask = "99-99999999-9"
        Me.txtCuit.Name = "txtCuit"
        Me.txtCuit.Size = New System.Drawing.Size(100, 21)
        Me.txtCuit.TabIndex = 16
        '
        'txtCodigoBarra
        '
        Me.txtCodigoBarra.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigoBarra.Location = New System.Drawing.Point(707, 118)
        Me.txtCodigoBarra.MaxLength = 100
        Me.txtCodigoBarra.Name = "txtCodigoBarra"
        Me.txtCodigoBarra.Size = New System.Drawing.Size(51, 21)
        Me.txtCodigoBarra.TabIndex = 19
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(642, 121)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 13)
        Me.Label16.TabIndex = 51
        Me.Label16.Text = "Cod Bar:"
        '
        'cbxCondicionIVA
        '
        Me.cbxCondicionIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCondicionIVA.FormattingEnabled = True
        Me.cbxCondicionIVA.Location = New System.Drawing.Point(536, 146)
        Me.cbxCondicionIVA.Name = "cbxCondicionIVA"
        Me.cbxCondicionIVA.Size = New System.Drawing.Size(222, 21)
        Me.cbxCondicionIVA.TabIndex = 20
        '
        'lstCuentaProveedor
        '
        Me.lstCuentaProveedor.BackColor = System.Drawing.Color.Gainsboro
        Me.lstCuentaProveedor.ContextMenuStrip = Me.cmtCuentaBancaria
        Me.lstCuentaProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCuentaProveedor.FormattingEnabled = True
        Me.lstCuentaProveedor.HorizontalScrollbar = True
        Me.lstCuentaProveedor.Location = New System.Drawing.Point(535, 291)
        Me.lstCuentaProveedor.Name = "lstCuentaProveedor"
        Me.lstCuentaProveedor.Size = New System.Drawing.Size(223, 46)
        Me.lstCuentaProveedor.TabIndex = 24
        '
        'cmtCuentaBancaria
        '
        Me.cmtCuentaBancaria.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoToolStripMenuItem, Me.ModificarToolStripMenuItem1, Me.EliminarToolStripMenuItem})
        Me.cmtCuentaBancaria.Name = "cmtCuentaBancaria"
        Me.cmtCuentaBancaria.Size = New System.Drawing.Size(126, 70)
        '
        'NuevoToolStripMenuItem
        '
        Me.NuevoToolStripMenuItem.Name = "NuevoToolStripMenuItem"
        Me.NuevoToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.NuevoToolStripMenuItem.Text = "Nuevo"
        '
        'ModificarToolStripMenuItem1
        '
        Me.ModificarToolStripMenuItem1.Name = "ModificarToolStripMenuItem1"
        Me.ModificarToolStripMenuItem1.Size = New System.Drawing.Size(125, 22)
        Me.ModificarToolStripMenuItem1.Text = "Modificar"
        '
        'EliminarToolStripMenuItem
        '
        Me.EliminarToolStripMenuItem.Name = "EliminarToolStripMenuItem"
        Me.EliminarToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.EliminarToolStripMenuItem.Text = "Eliminar"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(431, 289)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 32)
        Me.Label9.TabIndex = 153
        Me.Label9.Text = "Cuentas Bancarias"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbxCondImpGan
        '
        Me.cbxCondImpGan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCondImpGan.FormattingEnabled = True
        Me.cbxCondImpGan.Items.AddRange(New Object() {"SI", "NO"})
        Me.cbxCondImpGan.Location = New System.Drawing.Point(536, 175)
        Me.cbxCondImpGan.Name = "cbxCondImpGan"
        Me.cbxCondImpGan.Size = New System.Drawing.Size(71, 21)
        Me.cbxCondImpGan.TabIndex = 21
        '
        'chkPagoPendiente
        '
        Me.chkPagoPendiente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPagoPendiente.AutoSize = True
        Me.chkPagoPendiente.Location = New System.Drawing.Point(645, 179)
        Me.chkPagoPendiente.Name = "chkPagoPendiente"
        Me.chkPagoPendiente.Size = New System.Drawing.Size(114, 17)
        Me.chkPagoPendiente.TabIndex = 154
        Me.chkPagoPendiente.Text = "Pago Pendiente"
        Me.chkPagoPendiente.UseVisualStyleBackColor = True
        '
        'chkConciliado
        '
        Me.chkConciliado.AutoSize = True
        Me.chkConciliado.Location = New System.Drawing.Point(536, 203)
        Me.chkConciliado.Name = "chkConciliado"
        Me.chkConciliado.Size = New System.Drawing.Size(148, 17)
        Me.chkConciliado.TabIndex = 155
        Me.chkConciliado.Text = "Proveedor Conciliado"
        Me.chkConciliado.UseVisualStyleBackColor = True
        '
        'txtDireccionEmp
        '
        Me.txtDireccionEmp.Location = New System.Drawing.Point(535, 93)
        Me.txtDireccionEmp.MaxLength = 60
        Me.txtDireccionEmp.Name = "txtDireccionEmp"
        Me.txtDireccionEmp.Size = New System.Drawing.Size(222, 21)
        Me.txtDireccionEmp.TabIndex = 156
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(435, 98)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(94, 13)
        Me.Label21.TabIndex = 157
        Me.Label21.Text = "Direccion Emp:"
        '
        'FrmProveedorAnt
        '
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.txtDireccionEmp)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.chkConciliado)
        Me.Controls.Add(Me.chkPagoPendiente)
        Me.Controls.Add(Me.cbxCondImpGan)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lstCuentaProveedor)
        Me.Controls.Add(Me.cbxCondicionIVA)
        Me.Controls.Add(Me.txtCodigoBarra)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtCuit)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ltbCategorias)
        Me.Controls.Add(Me.btnCategorias)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtCupo)
        Me.Controls.Add(Me.txtLegajo)
        Me.Controls.Add(Me.txtFNombre)
        Me.Controls.Add(Me.lblFNombre)
        Me.Controls.Add(Me.txtRazonSocial)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.MaximizeBox = False
        Me.Name = "FrmProveedorAnt"
        Me.Text = "Ficha Proveedor"
        Me.Controls.SetChildIndex(Me.Label10, 0)
        Me.Controls.SetChildIndex(Me.Label12, 0)
        Me.Controls.SetChildIndex(Me.Label11, 0)
        Me.Controls.SetChildIndex(Me.Label13, 0)
        Me.Controls.SetChildIndex(Me.txtRazonSocial, 0)
        Me.Controls.SetChildIndex(Me.lblFNombre, 0)
        Me.Controls.SetChildIndex(Me.txtFNombre, 0)
        Me.Controls.SetChildIndex(Me.txtLegajo, 0)
        Me.Controls.SetChildIndex(Me.txtCupo, 0)
        Me.Controls.SetChildIndex(Me.BtnGuardar, 0)
        Me.Controls.SetChildIndex(Me.BtnCancelar, 0)
        Me.Controls.SetChildIndex(Me.Label15, 0)
        Me.Controls.SetChildIndex(Me.btnCategorias, 0)
        Me.Controls.SetChildIndex(Me.ltbCategorias, 0)
        Me.Controls.SetChildIndex(Me.Label14, 0)
        Me.Controls.SetChildIndex(Me.txtCuit, 0)
        Me.Controls.SetChildIndex(Me.Label16, 0)
        Me.Controls.SetChildIndex(Me.txtCodigoBarra, 0)
        Me.Controls.SetChildIndex(Me.cbxCondicionIVA, 0)
        Me.Controls.SetChildIndex(Me.lstCuentaProveedor, 0)
        Me.Controls.SetChildIndex(Me.Label9, 0)
        Me.Controls.SetChildIndex(Me.cbxCondImpGan, 0)
        Me.Controls.SetChildIndex(Me.chkPagoPendiente, 0)
        Me.Controls.SetChildIndex(Me.chkConciliado, 0)
        Me.Controls.SetChildIndex(Me.Label21, 0)
        Me.Controls.SetChildIndex(Me.txtDireccionEmp, 0)
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmtCuentaBancaria.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

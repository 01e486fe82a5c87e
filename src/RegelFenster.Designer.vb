Partial Class RegelFenster
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegelFenster))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.TabPage19 = New System.Windows.Forms.TabPage()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.TabPage20 = New System.Windows.Forms.TabPage()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.TabPage21 = New System.Windows.Forms.TabPage()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.TabPage22 = New System.Windows.Forms.TabPage()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.TabPage23 = New System.Windows.Forms.TabPage()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.TabPage24 = New System.Windows.Forms.TabPage()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.TabPage25 = New System.Windows.Forms.TabPage()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.Label231 = New System.Windows.Forms.Label()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.TabPage26 = New System.Windows.Forms.TabPage()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.TabPage27 = New System.Windows.Forms.TabPage()
        Me.Label255 = New System.Windows.Forms.Label()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.Label257 = New System.Windows.Forms.Label()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.Label253 = New System.Windows.Forms.Label()
        Me.Label254 = New System.Windows.Forms.Label()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.TabPage28 = New System.Windows.Forms.TabPage()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.Label266 = New System.Windows.Forms.Label()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label258 = New System.Windows.Forms.Label()
        Me.Label259 = New System.Windows.Forms.Label()
        Me.Label260 = New System.Windows.Forms.Label()
        Me.TabPage29 = New System.Windows.Forms.TabPage()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.TabPage30 = New System.Windows.Forms.TabPage()
        Me.Label295 = New System.Windows.Forms.Label()
        Me.Label296 = New System.Windows.Forms.Label()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.Label293 = New System.Windows.Forms.Label()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.Label289 = New System.Windows.Forms.Label()
        Me.Label290 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Label286 = New System.Windows.Forms.Label()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.Label288 = New System.Windows.Forms.Label()
        Me.Label283 = New System.Windows.Forms.Label()
        Me.Label284 = New System.Windows.Forms.Label()
        Me.Label285 = New System.Windows.Forms.Label()
        Me.Label280 = New System.Windows.Forms.Label()
        Me.Label281 = New System.Windows.Forms.Label()
        Me.Label282 = New System.Windows.Forms.Label()
        Me.Label279 = New System.Windows.Forms.Label()
        Me.Label278 = New System.Windows.Forms.Label()
        Me.Label277 = New System.Windows.Forms.Label()
        Me.Label276 = New System.Windows.Forms.Label()
        Me.Label275 = New System.Windows.Forms.Label()
        Me.Label274 = New System.Windows.Forms.Label()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.TabPage31 = New System.Windows.Forms.TabPage()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.Label302 = New System.Windows.Forms.Label()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.Label304 = New System.Windows.Forms.Label()
        Me.Label305 = New System.Windows.Forms.Label()
        Me.Label306 = New System.Windows.Forms.Label()
        Me.Label307 = New System.Windows.Forms.Label()
        Me.Label308 = New System.Windows.Forms.Label()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.Label310 = New System.Windows.Forms.Label()
        Me.Label311 = New System.Windows.Forms.Label()
        Me.Label312 = New System.Windows.Forms.Label()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.Label315 = New System.Windows.Forms.Label()
        Me.TabPage32 = New System.Windows.Forms.TabPage()
        Me.Label334 = New System.Windows.Forms.Label()
        Me.Label330 = New System.Windows.Forms.Label()
        Me.Label331 = New System.Windows.Forms.Label()
        Me.Label332 = New System.Windows.Forms.Label()
        Me.Label333 = New System.Windows.Forms.Label()
        Me.Label318 = New System.Windows.Forms.Label()
        Me.Label319 = New System.Windows.Forms.Label()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.Label327 = New System.Windows.Forms.Label()
        Me.Label328 = New System.Windows.Forms.Label()
        Me.Label329 = New System.Windows.Forms.Label()
        Me.Label317 = New System.Windows.Forms.Label()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.Label316 = New System.Windows.Forms.Label()
        Me.TabPage33 = New System.Windows.Forms.TabPage()
        Me.Label370 = New System.Windows.Forms.Label()
        Me.Label368 = New System.Windows.Forms.Label()
        Me.Label365 = New System.Windows.Forms.Label()
        Me.Label366 = New System.Windows.Forms.Label()
        Me.Label367 = New System.Windows.Forms.Label()
        Me.Label364 = New System.Windows.Forms.Label()
        Me.Label362 = New System.Windows.Forms.Label()
        Me.Label363 = New System.Windows.Forms.Label()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.Label339 = New System.Windows.Forms.Label()
        Me.Label340 = New System.Windows.Forms.Label()
        Me.Label341 = New System.Windows.Forms.Label()
        Me.Label342 = New System.Windows.Forms.Label()
        Me.Label343 = New System.Windows.Forms.Label()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.Label347 = New System.Windows.Forms.Label()
        Me.Label349 = New System.Windows.Forms.Label()
        Me.Label350 = New System.Windows.Forms.Label()
        Me.Label351 = New System.Windows.Forms.Label()
        Me.Label352 = New System.Windows.Forms.Label()
        Me.Label353 = New System.Windows.Forms.Label()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.Label357 = New System.Windows.Forms.Label()
        Me.Label358 = New System.Windows.Forms.Label()
        Me.Label359 = New System.Windows.Forms.Label()
        Me.Label360 = New System.Windows.Forms.Label()
        Me.Label361 = New System.Windows.Forms.Label()
        Me.Label335 = New System.Windows.Forms.Label()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.Label337 = New System.Windows.Forms.Label()
        Me.TabPage34 = New System.Windows.Forms.TabPage()
        Me.Label348 = New System.Windows.Forms.Label()
        Me.Label371 = New System.Windows.Forms.Label()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.Label369 = New System.Windows.Forms.Label()
        Me.TabPage35 = New System.Windows.Forms.TabPage()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.Label377 = New System.Windows.Forms.Label()
        Me.Label378 = New System.Windows.Forms.Label()
        Me.Label373 = New System.Windows.Forms.Label()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.TabPage36 = New System.Windows.Forms.TabPage()
        Me.Label387 = New System.Windows.Forms.Label()
        Me.Label388 = New System.Windows.Forms.Label()
        Me.Label389 = New System.Windows.Forms.Label()
        Me.Label386 = New System.Windows.Forms.Label()
        Me.Label385 = New System.Windows.Forms.Label()
        Me.Label384 = New System.Windows.Forms.Label()
        Me.Label383 = New System.Windows.Forms.Label()
        Me.Label380 = New System.Windows.Forms.Label()
        Me.Label381 = New System.Windows.Forms.Label()
        Me.Label382 = New System.Windows.Forms.Label()
        Me.Label379 = New System.Windows.Forms.Label()
        Me.TabPage37 = New System.Windows.Forms.TabPage()
        Me.Label404 = New System.Windows.Forms.Label()
        Me.Label403 = New System.Windows.Forms.Label()
        Me.Label402 = New System.Windows.Forms.Label()
        Me.Label401 = New System.Windows.Forms.Label()
        Me.Label400 = New System.Windows.Forms.Label()
        Me.Label399 = New System.Windows.Forms.Label()
        Me.Label398 = New System.Windows.Forms.Label()
        Me.Label397 = New System.Windows.Forms.Label()
        Me.Label396 = New System.Windows.Forms.Label()
        Me.Label395 = New System.Windows.Forms.Label()
        Me.Label394 = New System.Windows.Forms.Label()
        Me.Label392 = New System.Windows.Forms.Label()
        Me.Label393 = New System.Windows.Forms.Label()
        Me.Label391 = New System.Windows.Forms.Label()
        Me.Label390 = New System.Windows.Forms.Label()
        Me.TabPage38 = New System.Windows.Forms.TabPage()
        Me.Label408 = New System.Windows.Forms.Label()
        Me.Label409 = New System.Windows.Forms.Label()
        Me.Label410 = New System.Windows.Forms.Label()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.Label407 = New System.Windows.Forms.Label()
        Me.TabPage39 = New System.Windows.Forms.TabPage()
        Me.Label412 = New System.Windows.Forms.Label()
        Me.Label413 = New System.Windows.Forms.Label()
        Me.Label414 = New System.Windows.Forms.Label()
        Me.Label411 = New System.Windows.Forms.Label()
        Me.TabPage40 = New System.Windows.Forms.TabPage()
        Me.PictureBox36 = New System.Windows.Forms.PictureBox()
        Me.Label512 = New System.Windows.Forms.Label()
        Me.Label422 = New System.Windows.Forms.Label()
        Me.Label423 = New System.Windows.Forms.Label()
        Me.Label424 = New System.Windows.Forms.Label()
        Me.Label419 = New System.Windows.Forms.Label()
        Me.Label420 = New System.Windows.Forms.Label()
        Me.Label421 = New System.Windows.Forms.Label()
        Me.Label416 = New System.Windows.Forms.Label()
        Me.Label417 = New System.Windows.Forms.Label()
        Me.Label418 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label415 = New System.Windows.Forms.Label()
        Me.TabPage41 = New System.Windows.Forms.TabPage()
        Me.Label427 = New System.Windows.Forms.Label()
        Me.Label428 = New System.Windows.Forms.Label()
        Me.Label425 = New System.Windows.Forms.Label()
        Me.Label426 = New System.Windows.Forms.Label()
        Me.TabPage42 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label437 = New System.Windows.Forms.Label()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.Label436 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.Label434 = New System.Windows.Forms.Label()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.Label435 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Label432 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Label433 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label431 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label429 = New System.Windows.Forms.Label()
        Me.Label430 = New System.Windows.Forms.Label()
        Me.TabPage43 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label442 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label443 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.PictureBox34 = New System.Windows.Forms.PictureBox()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.Label440 = New System.Windows.Forms.Label()
        Me.Label441 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.Label438 = New System.Windows.Forms.Label()
        Me.Label439 = New System.Windows.Forms.Label()
        Me.TabPage44 = New System.Windows.Forms.TabPage()
        Me.Label450 = New System.Windows.Forms.Label()
        Me.Label451 = New System.Windows.Forms.Label()
        Me.Label449 = New System.Windows.Forms.Label()
        Me.Label448 = New System.Windows.Forms.Label()
        Me.Label446 = New System.Windows.Forms.Label()
        Me.Label447 = New System.Windows.Forms.Label()
        Me.Label444 = New System.Windows.Forms.Label()
        Me.Label445 = New System.Windows.Forms.Label()
        Me.TabPage45 = New System.Windows.Forms.TabPage()
        Me.Label467 = New System.Windows.Forms.Label()
        Me.Label468 = New System.Windows.Forms.Label()
        Me.Label469 = New System.Windows.Forms.Label()
        Me.Label470 = New System.Windows.Forms.Label()
        Me.Label471 = New System.Windows.Forms.Label()
        Me.Label465 = New System.Windows.Forms.Label()
        Me.Label466 = New System.Windows.Forms.Label()
        Me.Label464 = New System.Windows.Forms.Label()
        Me.Label463 = New System.Windows.Forms.Label()
        Me.Label457 = New System.Windows.Forms.Label()
        Me.Label458 = New System.Windows.Forms.Label()
        Me.Label459 = New System.Windows.Forms.Label()
        Me.Label460 = New System.Windows.Forms.Label()
        Me.Label461 = New System.Windows.Forms.Label()
        Me.Label462 = New System.Windows.Forms.Label()
        Me.Label454 = New System.Windows.Forms.Label()
        Me.Label455 = New System.Windows.Forms.Label()
        Me.Label456 = New System.Windows.Forms.Label()
        Me.Label452 = New System.Windows.Forms.Label()
        Me.Label453 = New System.Windows.Forms.Label()
        Me.TabPage46 = New System.Windows.Forms.TabPage()
        Me.Label486 = New System.Windows.Forms.Label()
        Me.Label487 = New System.Windows.Forms.Label()
        Me.Label483 = New System.Windows.Forms.Label()
        Me.Label484 = New System.Windows.Forms.Label()
        Me.Label485 = New System.Windows.Forms.Label()
        Me.Label482 = New System.Windows.Forms.Label()
        Me.Label477 = New System.Windows.Forms.Label()
        Me.Label478 = New System.Windows.Forms.Label()
        Me.Label479 = New System.Windows.Forms.Label()
        Me.Label480 = New System.Windows.Forms.Label()
        Me.Label481 = New System.Windows.Forms.Label()
        Me.Label472 = New System.Windows.Forms.Label()
        Me.Label473 = New System.Windows.Forms.Label()
        Me.Label474 = New System.Windows.Forms.Label()
        Me.Label475 = New System.Windows.Forms.Label()
        Me.Label476 = New System.Windows.Forms.Label()
        Me.TabPage47 = New System.Windows.Forms.TabPage()
        Me.Label502 = New System.Windows.Forms.Label()
        Me.Label497 = New System.Windows.Forms.Label()
        Me.Label488 = New System.Windows.Forms.Label()
        Me.Label498 = New System.Windows.Forms.Label()
        Me.Label495 = New System.Windows.Forms.Label()
        Me.Label496 = New System.Windows.Forms.Label()
        Me.Label493 = New System.Windows.Forms.Label()
        Me.Label494 = New System.Windows.Forms.Label()
        Me.Label491 = New System.Windows.Forms.Label()
        Me.Label492 = New System.Windows.Forms.Label()
        Me.Label489 = New System.Windows.Forms.Label()
        Me.Label490 = New System.Windows.Forms.Label()
        Me.TabPage48 = New System.Windows.Forms.TabPage()
        Me.Label506 = New System.Windows.Forms.Label()
        Me.Label503 = New System.Windows.Forms.Label()
        Me.Label504 = New System.Windows.Forms.Label()
        Me.Label505 = New System.Windows.Forms.Label()
        Me.Label501 = New System.Windows.Forms.Label()
        Me.Label499 = New System.Windows.Forms.Label()
        Me.Label500 = New System.Windows.Forms.Label()
        Me.TabPage49 = New System.Windows.Forms.TabPage()
        Me.Label513 = New System.Windows.Forms.Label()
        Me.Label514 = New System.Windows.Forms.Label()
        Me.Label515 = New System.Windows.Forms.Label()
        Me.Label508 = New System.Windows.Forms.Label()
        Me.Label509 = New System.Windows.Forms.Label()
        Me.Label510 = New System.Windows.Forms.Label()
        Me.PictureBox35 = New System.Windows.Forms.PictureBox()
        Me.Label511 = New System.Windows.Forms.Label()
        Me.Label507 = New System.Windows.Forms.Label()
        Me.TabPage50 = New System.Windows.Forms.TabPage()
        Me.Label516 = New System.Windows.Forms.Label()
        Me.Label517 = New System.Windows.Forms.Label()
        Me.Label518 = New System.Windows.Forms.Label()
        Me.Label519 = New System.Windows.Forms.Label()
        Me.Label520 = New System.Windows.Forms.Label()
        Me.Label521 = New System.Windows.Forms.Label()
        Me.TabPage51 = New System.Windows.Forms.TabPage()
        Me.Label522 = New System.Windows.Forms.Label()
        Me.Label523 = New System.Windows.Forms.Label()
        Me.Label524 = New System.Windows.Forms.Label()
        Me.Label525 = New System.Windows.Forms.Label()
        Me.Label526 = New System.Windows.Forms.Label()
        Me.Label527 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage20.SuspendLayout()
        Me.TabPage21.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        Me.TabPage23.SuspendLayout()
        Me.TabPage24.SuspendLayout()
        Me.TabPage25.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        Me.TabPage27.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        Me.TabPage29.SuspendLayout()
        Me.TabPage30.SuspendLayout()
        Me.TabPage31.SuspendLayout()
        Me.TabPage32.SuspendLayout()
        Me.TabPage33.SuspendLayout()
        Me.TabPage34.SuspendLayout()
        Me.TabPage35.SuspendLayout()
        Me.TabPage36.SuspendLayout()
        Me.TabPage37.SuspendLayout()
        Me.TabPage38.SuspendLayout()
        Me.TabPage39.SuspendLayout()
        Me.TabPage40.SuspendLayout()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage41.SuspendLayout()
        Me.TabPage42.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage43.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage44.SuspendLayout()
        Me.TabPage45.SuspendLayout()
        Me.TabPage46.SuspendLayout()
        Me.TabPage47.SuspendLayout()
        Me.TabPage48.SuspendLayout()
        Me.TabPage49.SuspendLayout()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage50.SuspendLayout()
        Me.TabPage51.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Controls.Add(Me.TabPage14)
        Me.TabControl1.Controls.Add(Me.TabPage15)
        Me.TabControl1.Controls.Add(Me.TabPage16)
        Me.TabControl1.Controls.Add(Me.TabPage17)
        Me.TabControl1.Controls.Add(Me.TabPage18)
        Me.TabControl1.Controls.Add(Me.TabPage19)
        Me.TabControl1.Controls.Add(Me.TabPage20)
        Me.TabControl1.Controls.Add(Me.TabPage21)
        Me.TabControl1.Controls.Add(Me.TabPage22)
        Me.TabControl1.Controls.Add(Me.TabPage23)
        Me.TabControl1.Controls.Add(Me.TabPage24)
        Me.TabControl1.Controls.Add(Me.TabPage25)
        Me.TabControl1.Controls.Add(Me.TabPage26)
        Me.TabControl1.Controls.Add(Me.TabPage27)
        Me.TabControl1.Controls.Add(Me.TabPage28)
        Me.TabControl1.Controls.Add(Me.TabPage29)
        Me.TabControl1.Controls.Add(Me.TabPage30)
        Me.TabControl1.Controls.Add(Me.TabPage31)
        Me.TabControl1.Controls.Add(Me.TabPage32)
        Me.TabControl1.Controls.Add(Me.TabPage33)
        Me.TabControl1.Controls.Add(Me.TabPage34)
        Me.TabControl1.Controls.Add(Me.TabPage35)
        Me.TabControl1.Controls.Add(Me.TabPage36)
        Me.TabControl1.Controls.Add(Me.TabPage37)
        Me.TabControl1.Controls.Add(Me.TabPage38)
        Me.TabControl1.Controls.Add(Me.TabPage39)
        Me.TabControl1.Controls.Add(Me.TabPage40)
        Me.TabControl1.Controls.Add(Me.TabPage41)
        Me.TabControl1.Controls.Add(Me.TabPage42)
        Me.TabControl1.Controls.Add(Me.TabPage43)
        Me.TabControl1.Controls.Add(Me.TabPage44)
        Me.TabControl1.Controls.Add(Me.TabPage45)
        Me.TabControl1.Controls.Add(Me.TabPage46)
        Me.TabControl1.Controls.Add(Me.TabPage47)
        Me.TabControl1.Controls.Add(Me.TabPage48)
        Me.TabControl1.Controls.Add(Me.TabPage49)
        Me.TabControl1.Controls.Add(Me.TabPage50)
        Me.TabControl1.Controls.Add(Me.TabPage51)
        Me.TabControl1.Location = New System.Drawing.Point(11, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(560, 537)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(552, 511)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Seite 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(215, 163)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 26
        Me.PictureBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Orange
        Me.Label6.Location = New System.Drawing.Point(441, 383)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 20)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "ab 2 Spieler"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 403)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(540, 100)
        Me.Label25.TabIndex = 24
        Me.Label25.Text = resources.GetString("Label25.Text")
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Green
        Me.Label31.Location = New System.Drawing.Point(6, 383)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(113, 20)
        Me.Label31.TabIndex = 23
        Me.Label31.Text = "Stumme Jule"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DarkRed
        Me.Label24.Location = New System.Drawing.Point(6, 163)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(203, 20)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "Spiele mit einem Würfel:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Orange
        Me.Label23.Location = New System.Drawing.Point(441, 203)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(105, 20)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "ab 2 Spieler"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 223)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(540, 160)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(6, 203)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 20)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Jule"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(540, 100)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(6, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(540, 20)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Spielbeschreibung:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(540, 40)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Würfel-Marathon"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label60)
        Me.TabPage2.Controls.Add(Me.Label61)
        Me.TabPage2.Controls.Add(Me.Label62)
        Me.TabPage2.Controls.Add(Me.Label57)
        Me.TabPage2.Controls.Add(Me.Label58)
        Me.TabPage2.Controls.Add(Me.Label59)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.Label52)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(552, 511)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Seite 2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Orange
        Me.Label60.Location = New System.Drawing.Point(441, 423)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(105, 20)
        Me.Label60.TabIndex = 37
        Me.Label60.Text = "ab 2 Spieler"
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(6, 443)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(540, 60)
        Me.Label61.TabIndex = 36
        Me.Label61.Text = resources.GetString("Label61.Text")
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Green
        Me.Label62.Location = New System.Drawing.Point(6, 423)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(115, 20)
        Me.Label62.TabIndex = 35
        Me.Label62.Text = "Die böse drei"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Orange
        Me.Label57.Location = New System.Drawing.Point(441, 303)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(105, 20)
        Me.Label57.TabIndex = 34
        Me.Label57.Text = "ab 2 Spieler"
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(6, 323)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(540, 100)
        Me.Label58.TabIndex = 33
        Me.Label58.Text = resources.GetString("Label58.Text")
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Green
        Me.Label59.Location = New System.Drawing.Point(6, 303)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(120, 20)
        Me.Label59.TabIndex = 32
        Me.Label59.Text = "Die böse Eins"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Orange
        Me.Label50.Location = New System.Drawing.Point(441, 163)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(105, 20)
        Me.Label50.TabIndex = 31
        Me.Label50.Text = "ab 2 Spieler"
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(6, 183)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(540, 120)
        Me.Label51.TabIndex = 30
        Me.Label51.Text = resources.GetString("Label51.Text")
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Green
        Me.Label52.Location = New System.Drawing.Point(6, 163)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(121, 20)
        Me.Label52.TabIndex = 29
        Me.Label52.Text = "Läuse würfeln"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Orange
        Me.Label8.Location = New System.Drawing.Point(441, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(105, 20)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "ab 2 Spieler"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(540, 100)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Green
        Me.Label40.Location = New System.Drawing.Point(6, 43)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(102, 20)
        Me.Label40.TabIndex = 26
        Me.Label40.Text = "Hin und her"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(540, 40)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "angeklickt werden."
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label66)
        Me.TabPage3.Controls.Add(Me.Label67)
        Me.TabPage3.Controls.Add(Me.Label68)
        Me.TabPage3.Controls.Add(Me.Label63)
        Me.TabPage3.Controls.Add(Me.Label64)
        Me.TabPage3.Controls.Add(Me.Label65)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(552, 511)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Seite 3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Orange
        Me.Label66.Location = New System.Drawing.Point(441, 423)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(105, 20)
        Me.Label66.TabIndex = 49
        Me.Label66.Text = "ab 2 Spieler"
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(6, 443)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(540, 40)
        Me.Label67.TabIndex = 48
        Me.Label67.Text = "Es wird reihum gewürfelt und mitgezählt, wie oft die 1 fällt. Gewinner ist, wer d" &
    "ie 21. 1 wirft."
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Green
        Me.Label68.Location = New System.Drawing.Point(6, 423)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(106, 20)
        Me.Label68.TabIndex = 47
        Me.Label68.Text = "Die 21. Eins"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Orange
        Me.Label63.Location = New System.Drawing.Point(317, 283)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(229, 20)
        Me.Label63.TabIndex = 46
        Me.Label63.Text = "Nur für die besten 8 Spieler"
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(6, 303)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(540, 120)
        Me.Label64.TabIndex = 45
        Me.Label64.Text = resources.GetString("Label64.Text")
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Green
        Me.Label65.Location = New System.Drawing.Point(6, 283)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(67, 20)
        Me.Label65.TabIndex = 44
        Me.Label65.Text = "Justitia"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Orange
        Me.Label14.Location = New System.Drawing.Point(441, 183)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(105, 20)
        Me.Label14.TabIndex = 43
        Me.Label14.Text = "ab 2 Spieler"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 203)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(540, 80)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = resources.GetString("Label15.Text")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Green
        Me.Label16.Location = New System.Drawing.Point(6, 183)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 20)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "Plus-Minus"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Orange
        Me.Label11.Location = New System.Drawing.Point(441, 43)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 20)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "ab 2 Spieler"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 63)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(540, 120)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = resources.GetString("Label12.Text")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
        Call Me.InitializeComponentPart5()
        Call Me.InitializeComponentPart6()
        Call Me.InitializeComponentPart7()
    End Sub

End Class

Partial Public Class frmImportFromBMS
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance199 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance200 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance201 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance205 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance206 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance207 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance208 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance209 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance210 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance248 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance211 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance212 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance213 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance214 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance215 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance216 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance217 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance218 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance219 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance220 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance221 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance222 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance223 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance224 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance225 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance226 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance227 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance228 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance229 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance230 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance231 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance232 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance233 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance234 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance235 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance236 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance237 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand11 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance252 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance238 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance239 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance240 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance241 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand12 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance242 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance243 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance244 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand13 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance245 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance246 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance247 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand14 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance249 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance250 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance251 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PB = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.btnBrown = New Infragistics.Win.Misc.UltraButton()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnExport = New Infragistics.Win.Misc.UltraButton()
        Me.btnImports = New Infragistics.Win.Misc.UltraButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnclose = New Infragistics.Win.Misc.UltraButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TabGrid = New System.Windows.Forms.TabControl()
        Me.GroupProduct = New System.Windows.Forms.TabPage()
        Me.GridGroupProduct = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Product = New System.Windows.Forms.TabPage()
        Me.GridProduct = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GroupObject = New System.Windows.Forms.TabPage()
        Me.GridGroupObject = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Objects = New System.Windows.Forms.TabPage()
        Me.GridObject = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Store = New System.Windows.Forms.TabPage()
        Me.GridStore = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BeginProduct = New System.Windows.Forms.TabPage()
        Me.GridProductBegin = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BeginDebt = New System.Windows.Forms.TabPage()
        Me.GridObjectBegin = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Employee = New System.Windows.Forms.TabPage()
        Me.GridEmployee = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Nation = New System.Windows.Forms.TabPage()
        Me.GridNation = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Province = New System.Windows.Forms.TabPage()
        Me.GridProvince = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.District = New System.Windows.Forms.TabPage()
        Me.GridDistrict = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.OtherIncome = New System.Windows.Forms.TabPage()
        Me.GridOtherIncome = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.OtherOutcome = New System.Windows.Forms.TabPage()
        Me.GridOtherOutcome = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Banks = New System.Windows.Forms.TabPage()
        Me.GridBank = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabGrid.SuspendLayout()
        Me.GroupProduct.SuspendLayout()
        CType(Me.GridGroupProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Product.SuspendLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupObject.SuspendLayout()
        CType(Me.GridGroupObject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Objects.SuspendLayout()
        CType(Me.GridObject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Store.SuspendLayout()
        CType(Me.GridStore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BeginProduct.SuspendLayout()
        CType(Me.GridProductBegin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BeginDebt.SuspendLayout()
        CType(Me.GridObjectBegin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Employee.SuspendLayout()
        CType(Me.GridEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Nation.SuspendLayout()
        CType(Me.GridNation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Province.SuspendLayout()
        CType(Me.GridProvince, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.District.SuspendLayout()
        CType(Me.GridDistrict, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OtherIncome.SuspendLayout()
        CType(Me.GridOtherIncome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OtherOutcome.SuspendLayout()
        CType(Me.GridOtherOutcome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Banks.SuspendLayout()
        CType(Me.GridBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PB)
        Me.GroupBox1.Controls.Add(Me.btnBrown)
        Me.GroupBox1.Controls.Add(Me.txtFile)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(953, 76)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'PB
        '
        Me.PB.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PB.Location = New System.Drawing.Point(3, 50)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(947, 23)
        Me.PB.TabIndex = 10
        Me.PB.Text = "[Formatted]"
        '
        'btnBrown
        '
        Appearance148.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance148.BackColor2 = System.Drawing.Color.White
        Appearance148.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance148.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance148.FontData.BoldAsString = "True"
        Appearance148.FontData.Name = "Tahoma"
        Appearance148.ForeColor = System.Drawing.Color.Black
        Me.btnBrown.Appearance = Appearance148
        Me.btnBrown.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnBrown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance154.BackColor = System.Drawing.Color.Yellow
        Appearance154.BackColor2 = System.Drawing.Color.White
        Appearance154.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnBrown.HotTrackAppearance = Appearance154
        Me.btnBrown.Location = New System.Drawing.Point(433, 23)
        Me.btnBrown.Name = "btnBrown"
        Appearance149.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance149.BackColor2 = System.Drawing.Color.White
        Appearance149.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnBrown.PressedAppearance = Appearance149
        Me.btnBrown.Size = New System.Drawing.Size(31, 23)
        Me.btnBrown.TabIndex = 9
        Me.btnBrown.Text = "..."
        Me.btnBrown.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnBrown.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtFile
        '
        Me.txtFile.BackColor = System.Drawing.Color.White
        Me.txtFile.Location = New System.Drawing.Point(73, 23)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.Size = New System.Drawing.Size(343, 21)
        Me.txtFile.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tập tin"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnExport)
        Me.GroupBox2.Controls.Add(Me.btnImports)
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 482)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(953, 58)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'btnExport
        '
        Appearance19.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance19.BackColor2 = System.Drawing.Color.White
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance19.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.Name = "Tahoma"
        Appearance19.ForeColor = System.Drawing.Color.Black
        Appearance19.Image = My.Resources.Resources.Excel2002
        Me.btnExport.Appearance = Appearance19
        Me.btnExport.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnExport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance25.BackColor = System.Drawing.Color.Yellow
        Appearance25.BackColor2 = System.Drawing.Color.White
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnExport.HotTrackAppearance = Appearance25
        Me.btnExport.Location = New System.Drawing.Point(131, 22)
        Me.btnExport.Name = "btnExport"
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance26.BackColor2 = System.Drawing.Color.White
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnExport.PressedAppearance = Appearance26
        Me.btnExport.Size = New System.Drawing.Size(101, 30)
        Me.btnExport.TabIndex = 3
        Me.btnExport.Text = "Xuất Excel"
        Me.btnExport.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnExport.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnImports
        '
        Appearance2.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance2.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.Image = My.Resources.Resources.import1
        Me.btnImports.Appearance = Appearance2
        Me.btnImports.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnImports.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance11.BackColor = System.Drawing.Color.Yellow
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnImports.HotTrackAppearance = Appearance11
        Me.btnImports.Location = New System.Drawing.Point(15, 22)
        Me.btnImports.Name = "btnImports"
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.White
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnImports.PressedAppearance = Appearance12
        Me.btnImports.Size = New System.Drawing.Size(107, 30)
        Me.btnImports.TabIndex = 1
        Me.btnImports.Text = "Nhập dữ liệu"
        Me.btnImports.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnImports.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnclose)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(820, 17)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(130, 38)
        Me.Panel3.TabIndex = 4
        '
        'btnclose
        '
        Appearance6.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance6.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.Image = My.Resources.Resources.exit_child
        Me.btnclose.Appearance = Appearance6
        Me.btnclose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnclose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance13.BackColor = System.Drawing.Color.Yellow
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.btnclose.HotTrackAppearance = Appearance13
        Me.btnclose.Location = New System.Drawing.Point(27, 3)
        Me.btnclose.Name = "btnclose"
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.btnclose.PressedAppearance = Appearance7
        Me.btnclose.Size = New System.Drawing.Size(84, 30)
        Me.btnclose.TabIndex = 5
        Me.btnclose.Text = "Thoát"
        Me.btnclose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnclose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TabGrid)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(0, 76)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(953, 406)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'TabGrid
        '
        Me.TabGrid.Controls.Add(Me.GroupProduct)
        Me.TabGrid.Controls.Add(Me.Product)
        Me.TabGrid.Controls.Add(Me.GroupObject)
        Me.TabGrid.Controls.Add(Me.Objects)
        Me.TabGrid.Controls.Add(Me.Store)
        Me.TabGrid.Controls.Add(Me.BeginProduct)
        Me.TabGrid.Controls.Add(Me.BeginDebt)
        Me.TabGrid.Controls.Add(Me.Employee)
        Me.TabGrid.Controls.Add(Me.Nation)
        Me.TabGrid.Controls.Add(Me.Province)
        Me.TabGrid.Controls.Add(Me.District)
        Me.TabGrid.Controls.Add(Me.OtherIncome)
        Me.TabGrid.Controls.Add(Me.OtherOutcome)
        Me.TabGrid.Controls.Add(Me.Banks)
        Me.TabGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabGrid.Location = New System.Drawing.Point(3, 17)
        Me.TabGrid.Name = "TabGrid"
        Me.TabGrid.SelectedIndex = 0
        Me.TabGrid.Size = New System.Drawing.Size(947, 386)
        Me.TabGrid.TabIndex = 0
        '
        'GroupProduct
        '
        Me.GroupProduct.Controls.Add(Me.GridGroupProduct)
        Me.GroupProduct.Location = New System.Drawing.Point(4, 22)
        Me.GroupProduct.Name = "GroupProduct"
        Me.GroupProduct.Padding = New System.Windows.Forms.Padding(3)
        Me.GroupProduct.Size = New System.Drawing.Size(939, 360)
        Me.GroupProduct.TabIndex = 0
        Me.GroupProduct.Text = "Nhóm hàng"
        Me.GroupProduct.UseVisualStyleBackColor = True
        '
        'GridGroupProduct
        '
        Appearance20.BackColor = System.Drawing.Color.White
        Me.GridGroupProduct.DisplayLayout.Appearance = Appearance20
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand1.Override.RowAppearance = Appearance28
        Me.GridGroupProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridGroupProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridGroupProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridGroupProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridGroupProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridGroupProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridGroupProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.Color.RoyalBlue
        Appearance30.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.ForeColor = System.Drawing.Color.White
        Me.GridGroupProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.GridGroupProduct.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridGroupProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridGroupProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridGroupProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance31.BackColor = System.Drawing.Color.Transparent
        Me.GridGroupProduct.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Me.GridGroupProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridGroupProduct.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridGroupProduct.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridGroupProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridGroupProduct.DisplayLayout.Override.FilterRowAppearance = Appearance36
        Me.GridGroupProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance37.BackColor = System.Drawing.Color.AliceBlue
        Appearance37.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.TextHAlignAsString = "Left"
        Appearance37.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.GridGroupProduct.DisplayLayout.Override.HeaderAppearance = Appearance37
        Me.GridGroupProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance39.BackColor = System.Drawing.Color.AliceBlue
        Me.GridGroupProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.Color.AliceBlue
        Appearance40.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridGroupProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance40
        Me.GridGroupProduct.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridGroupProduct.DisplayLayout.Override.RowSelectorWidth = 15
        Me.GridGroupProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance44.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.ForeColor = System.Drawing.Color.Black
        Me.GridGroupProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance44
        Me.GridGroupProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridGroupProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridGroupProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridGroupProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridGroupProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridGroupProduct.Location = New System.Drawing.Point(3, 3)
        Me.GridGroupProduct.Name = "GridGroupProduct"
        Me.GridGroupProduct.Size = New System.Drawing.Size(933, 354)
        Me.GridGroupProduct.TabIndex = 1
        '
        'Product
        '
        Me.Product.Controls.Add(Me.GridProduct)
        Me.Product.Location = New System.Drawing.Point(4, 22)
        Me.Product.Name = "Product"
        Me.Product.Padding = New System.Windows.Forms.Padding(3)
        Me.Product.Size = New System.Drawing.Size(939, 360)
        Me.Product.TabIndex = 1
        Me.Product.Text = "Hàng hóa"
        Me.Product.UseVisualStyleBackColor = True
        '
        'GridProduct
        '
        Appearance38.BackColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Appearance = Appearance38
        UltraGridBand2.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand2.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance45.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand2.Override.RowAppearance = Appearance45
        Me.GridProduct.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GridProduct.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProduct.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProduct.DisplayLayout.InterBandSpacing = 10
        Me.GridProduct.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProduct.DisplayLayout.MaxRowScrollRegions = 1
        Appearance46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProduct.DisplayLayout.Override.ActiveCellAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.RoyalBlue
        Appearance47.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.ForeColor = System.Drawing.Color.White
        Me.GridProduct.DisplayLayout.Override.ActiveRowAppearance = Appearance47
        Me.GridProduct.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridProduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridProduct.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridProduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance48.BackColor = System.Drawing.Color.Transparent
        Me.GridProduct.DisplayLayout.Override.CardAreaAppearance = Appearance48
        Me.GridProduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridProduct.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridProduct.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridProduct.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProduct.DisplayLayout.Override.FilterRowAppearance = Appearance51
        Me.GridProduct.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance57.BackColor = System.Drawing.Color.AliceBlue
        Appearance57.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.FontData.BoldAsString = "True"
        Appearance57.TextHAlignAsString = "Left"
        Appearance57.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.GridProduct.DisplayLayout.Override.HeaderAppearance = Appearance57
        Me.GridProduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance62.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance = Appearance62
        Appearance63.BackColor = System.Drawing.Color.AliceBlue
        Appearance63.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProduct.DisplayLayout.Override.RowSelectorAppearance = Appearance63
        Me.GridProduct.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridProduct.DisplayLayout.Override.RowSelectorWidth = 15
        Me.GridProduct.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance64.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance64.ForeColor = System.Drawing.Color.Black
        Me.GridProduct.DisplayLayout.Override.SelectedRowAppearance = Appearance64
        Me.GridProduct.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProduct.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProduct.Location = New System.Drawing.Point(3, 3)
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.Size = New System.Drawing.Size(933, 354)
        Me.GridProduct.TabIndex = 1
        '
        'GroupObject
        '
        Me.GroupObject.Controls.Add(Me.GridGroupObject)
        Me.GroupObject.Location = New System.Drawing.Point(4, 22)
        Me.GroupObject.Name = "GroupObject"
        Me.GroupObject.Size = New System.Drawing.Size(939, 360)
        Me.GroupObject.TabIndex = 2
        Me.GroupObject.Text = "Nhóm KH"
        Me.GroupObject.UseVisualStyleBackColor = True
        '
        'GridGroupObject
        '
        Appearance104.BackColor = System.Drawing.Color.White
        Me.GridGroupObject.DisplayLayout.Appearance = Appearance104
        UltraGridBand3.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand3.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance199.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand3.Override.RowAppearance = Appearance199
        Me.GridGroupObject.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridGroupObject.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridGroupObject.DisplayLayout.GroupByBox.Hidden = True
        Me.GridGroupObject.DisplayLayout.InterBandSpacing = 10
        Me.GridGroupObject.DisplayLayout.MaxColScrollRegions = 1
        Me.GridGroupObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance200.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance200.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridGroupObject.DisplayLayout.Override.ActiveCellAppearance = Appearance200
        Appearance201.BackColor = System.Drawing.Color.RoyalBlue
        Appearance201.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance201.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance201.FontData.BoldAsString = "True"
        Appearance201.ForeColor = System.Drawing.Color.White
        Me.GridGroupObject.DisplayLayout.Override.ActiveRowAppearance = Appearance201
        Me.GridGroupObject.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridGroupObject.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridGroupObject.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridGroupObject.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance205.BackColor = System.Drawing.Color.Transparent
        Me.GridGroupObject.DisplayLayout.Override.CardAreaAppearance = Appearance205
        Me.GridGroupObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridGroupObject.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridGroupObject.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridGroupObject.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance206.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridGroupObject.DisplayLayout.Override.FilterRowAppearance = Appearance206
        Me.GridGroupObject.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance207.BackColor = System.Drawing.Color.AliceBlue
        Appearance207.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance207.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance207.FontData.BoldAsString = "True"
        Appearance207.TextHAlignAsString = "Left"
        Appearance207.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.GridGroupObject.DisplayLayout.Override.HeaderAppearance = Appearance207
        Me.GridGroupObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance208.BackColor = System.Drawing.Color.AliceBlue
        Me.GridGroupObject.DisplayLayout.Override.RowAlternateAppearance = Appearance208
        Appearance209.BackColor = System.Drawing.Color.AliceBlue
        Appearance209.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance209.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridGroupObject.DisplayLayout.Override.RowSelectorAppearance = Appearance209
        Me.GridGroupObject.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridGroupObject.DisplayLayout.Override.RowSelectorWidth = 15
        Me.GridGroupObject.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance210.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance210.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance210.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance210.ForeColor = System.Drawing.Color.Black
        Me.GridGroupObject.DisplayLayout.Override.SelectedRowAppearance = Appearance210
        Me.GridGroupObject.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridGroupObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridGroupObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridGroupObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridGroupObject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridGroupObject.Location = New System.Drawing.Point(0, 0)
        Me.GridGroupObject.Name = "GridGroupObject"
        Me.GridGroupObject.Size = New System.Drawing.Size(939, 360)
        Me.GridGroupObject.TabIndex = 1
        '
        'Objects
        '
        Me.Objects.Controls.Add(Me.GridObject)
        Me.Objects.Location = New System.Drawing.Point(4, 22)
        Me.Objects.Name = "Objects"
        Me.Objects.Size = New System.Drawing.Size(939, 360)
        Me.Objects.TabIndex = 3
        Me.Objects.Text = "KH - NCC"
        Me.Objects.UseVisualStyleBackColor = True
        '
        'GridObject
        '
        Appearance122.BackColor = System.Drawing.Color.White
        Me.GridObject.DisplayLayout.Appearance = Appearance122
        UltraGridBand4.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand4.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance248.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand4.Override.RowAppearance = Appearance248
        Me.GridObject.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GridObject.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridObject.DisplayLayout.GroupByBox.Hidden = True
        Me.GridObject.DisplayLayout.InterBandSpacing = 10
        Me.GridObject.DisplayLayout.MaxColScrollRegions = 1
        Me.GridObject.DisplayLayout.MaxRowScrollRegions = 1
        Appearance211.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance211.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridObject.DisplayLayout.Override.ActiveCellAppearance = Appearance211
        Appearance212.BackColor = System.Drawing.Color.RoyalBlue
        Appearance212.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance212.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance212.FontData.BoldAsString = "True"
        Appearance212.ForeColor = System.Drawing.Color.White
        Me.GridObject.DisplayLayout.Override.ActiveRowAppearance = Appearance212
        Me.GridObject.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridObject.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridObject.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridObject.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance213.BackColor = System.Drawing.Color.Transparent
        Me.GridObject.DisplayLayout.Override.CardAreaAppearance = Appearance213
        Me.GridObject.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridObject.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridObject.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridObject.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance214.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridObject.DisplayLayout.Override.FilterRowAppearance = Appearance214
        Me.GridObject.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance215.BackColor = System.Drawing.Color.AliceBlue
        Appearance215.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance215.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance215.FontData.BoldAsString = "True"
        Appearance215.TextHAlignAsString = "Left"
        Appearance215.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.GridObject.DisplayLayout.Override.HeaderAppearance = Appearance215
        Me.GridObject.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance216.BackColor = System.Drawing.Color.AliceBlue
        Me.GridObject.DisplayLayout.Override.RowAlternateAppearance = Appearance216
        Appearance217.BackColor = System.Drawing.Color.AliceBlue
        Appearance217.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance217.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridObject.DisplayLayout.Override.RowSelectorAppearance = Appearance217
        Me.GridObject.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridObject.DisplayLayout.Override.RowSelectorWidth = 15
        Me.GridObject.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance218.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance218.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance218.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance218.ForeColor = System.Drawing.Color.Black
        Me.GridObject.DisplayLayout.Override.SelectedRowAppearance = Appearance218
        Me.GridObject.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridObject.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridObject.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridObject.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridObject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridObject.Location = New System.Drawing.Point(0, 0)
        Me.GridObject.Name = "GridObject"
        Me.GridObject.Size = New System.Drawing.Size(939, 360)
        Me.GridObject.TabIndex = 1
        '
        'Store
        '
        Me.Store.Controls.Add(Me.GridStore)
        Me.Store.Location = New System.Drawing.Point(4, 22)
        Me.Store.Name = "Store"
        Me.Store.Size = New System.Drawing.Size(939, 360)
        Me.Store.TabIndex = 4
        Me.Store.Text = "D.M Kho hàng"
        Me.Store.UseVisualStyleBackColor = True
        '
        'GridStore
        '
        Appearance136.BackColor = System.Drawing.Color.White
        Me.GridStore.DisplayLayout.Appearance = Appearance136
        UltraGridBand5.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand5.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance143.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand5.Override.RowAppearance = Appearance143
        Me.GridStore.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GridStore.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridStore.DisplayLayout.GroupByBox.Hidden = True
        Me.GridStore.DisplayLayout.InterBandSpacing = 10
        Me.GridStore.DisplayLayout.MaxColScrollRegions = 1
        Me.GridStore.DisplayLayout.MaxRowScrollRegions = 1
        Appearance134.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance134.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridStore.DisplayLayout.Override.ActiveCellAppearance = Appearance134
        Appearance135.BackColor = System.Drawing.Color.RoyalBlue
        Appearance135.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance135.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance135.FontData.BoldAsString = "True"
        Appearance135.ForeColor = System.Drawing.Color.White
        Me.GridStore.DisplayLayout.Override.ActiveRowAppearance = Appearance135
        Me.GridStore.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridStore.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridStore.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridStore.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance140.BackColor = System.Drawing.Color.Transparent
        Me.GridStore.DisplayLayout.Override.CardAreaAppearance = Appearance140
        Me.GridStore.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridStore.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridStore.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridStore.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance144.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridStore.DisplayLayout.Override.FilterRowAppearance = Appearance144
        Me.GridStore.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance145.BackColor = System.Drawing.Color.AliceBlue
        Appearance145.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance145.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance145.FontData.BoldAsString = "True"
        Appearance145.TextHAlignAsString = "Left"
        Appearance145.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.GridStore.DisplayLayout.Override.HeaderAppearance = Appearance145
        Me.GridStore.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance146.BackColor = System.Drawing.Color.AliceBlue
        Me.GridStore.DisplayLayout.Override.RowAlternateAppearance = Appearance146
        Appearance147.BackColor = System.Drawing.Color.AliceBlue
        Appearance147.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance147.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridStore.DisplayLayout.Override.RowSelectorAppearance = Appearance147
        Me.GridStore.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridStore.DisplayLayout.Override.RowSelectorWidth = 15
        Me.GridStore.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance156.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance156.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance156.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance156.ForeColor = System.Drawing.Color.Black
        Me.GridStore.DisplayLayout.Override.SelectedRowAppearance = Appearance156
        Me.GridStore.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridStore.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridStore.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridStore.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridStore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridStore.Location = New System.Drawing.Point(0, 0)
        Me.GridStore.Name = "GridStore"
        Me.GridStore.Size = New System.Drawing.Size(939, 360)
        Me.GridStore.TabIndex = 1
        '
        'BeginProduct
        '
        Me.BeginProduct.Controls.Add(Me.GridProductBegin)
        Me.BeginProduct.Location = New System.Drawing.Point(4, 22)
        Me.BeginProduct.Name = "BeginProduct"
        Me.BeginProduct.Size = New System.Drawing.Size(939, 360)
        Me.BeginProduct.TabIndex = 5
        Me.BeginProduct.Text = "Hàng ĐKỳ"
        Me.BeginProduct.UseVisualStyleBackColor = True
        '
        'GridProductBegin
        '
        Appearance160.BackColor = System.Drawing.Color.White
        Me.GridProductBegin.DisplayLayout.Appearance = Appearance160
        UltraGridBand6.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand6.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance152.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand6.Override.RowAppearance = Appearance152
        Me.GridProductBegin.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.GridProductBegin.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProductBegin.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProductBegin.DisplayLayout.InterBandSpacing = 10
        Me.GridProductBegin.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProductBegin.DisplayLayout.MaxRowScrollRegions = 1
        Appearance219.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance219.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProductBegin.DisplayLayout.Override.ActiveCellAppearance = Appearance219
        Appearance220.BackColor = System.Drawing.Color.RoyalBlue
        Appearance220.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance220.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance220.FontData.BoldAsString = "True"
        Appearance220.ForeColor = System.Drawing.Color.White
        Me.GridProductBegin.DisplayLayout.Override.ActiveRowAppearance = Appearance220
        Me.GridProductBegin.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridProductBegin.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridProductBegin.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridProductBegin.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance221.BackColor = System.Drawing.Color.Transparent
        Me.GridProductBegin.DisplayLayout.Override.CardAreaAppearance = Appearance221
        Me.GridProductBegin.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridProductBegin.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridProductBegin.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridProductBegin.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance222.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProductBegin.DisplayLayout.Override.FilterRowAppearance = Appearance222
        Me.GridProductBegin.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance223.BackColor = System.Drawing.Color.AliceBlue
        Appearance223.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance223.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance223.FontData.BoldAsString = "True"
        Appearance223.TextHAlignAsString = "Left"
        Appearance223.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.GridProductBegin.DisplayLayout.Override.HeaderAppearance = Appearance223
        Me.GridProductBegin.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance224.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProductBegin.DisplayLayout.Override.RowAlternateAppearance = Appearance224
        Appearance225.BackColor = System.Drawing.Color.AliceBlue
        Appearance225.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance225.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProductBegin.DisplayLayout.Override.RowSelectorAppearance = Appearance225
        Me.GridProductBegin.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridProductBegin.DisplayLayout.Override.RowSelectorWidth = 15
        Me.GridProductBegin.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance226.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance226.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance226.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance226.ForeColor = System.Drawing.Color.Black
        Me.GridProductBegin.DisplayLayout.Override.SelectedRowAppearance = Appearance226
        Me.GridProductBegin.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProductBegin.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProductBegin.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProductBegin.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProductBegin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProductBegin.Location = New System.Drawing.Point(0, 0)
        Me.GridProductBegin.Name = "GridProductBegin"
        Me.GridProductBegin.Size = New System.Drawing.Size(939, 360)
        Me.GridProductBegin.TabIndex = 1
        '
        'BeginDebt
        '
        Me.BeginDebt.Controls.Add(Me.GridObjectBegin)
        Me.BeginDebt.Location = New System.Drawing.Point(4, 22)
        Me.BeginDebt.Name = "BeginDebt"
        Me.BeginDebt.Size = New System.Drawing.Size(939, 360)
        Me.BeginDebt.TabIndex = 6
        Me.BeginDebt.Text = "C.Nợ ĐKỳ"
        Me.BeginDebt.UseVisualStyleBackColor = True
        '
        'GridObjectBegin
        '
        Appearance83.BackColor = System.Drawing.Color.White
        Me.GridObjectBegin.DisplayLayout.Appearance = Appearance83
        UltraGridBand7.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand7.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance75.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand7.Override.RowAppearance = Appearance75
        Me.GridObjectBegin.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.GridObjectBegin.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridObjectBegin.DisplayLayout.GroupByBox.Hidden = True
        Me.GridObjectBegin.DisplayLayout.InterBandSpacing = 10
        Me.GridObjectBegin.DisplayLayout.MaxColScrollRegions = 1
        Me.GridObjectBegin.DisplayLayout.MaxRowScrollRegions = 1
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridObjectBegin.DisplayLayout.Override.ActiveCellAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.RoyalBlue
        Appearance35.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.ForeColor = System.Drawing.Color.White
        Me.GridObjectBegin.DisplayLayout.Override.ActiveRowAppearance = Appearance35
        Me.GridObjectBegin.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridObjectBegin.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridObjectBegin.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridObjectBegin.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance227.BackColor = System.Drawing.Color.Transparent
        Me.GridObjectBegin.DisplayLayout.Override.CardAreaAppearance = Appearance227
        Me.GridObjectBegin.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridObjectBegin.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridObjectBegin.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridObjectBegin.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance228.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridObjectBegin.DisplayLayout.Override.FilterRowAppearance = Appearance228
        Me.GridObjectBegin.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance229.BackColor = System.Drawing.Color.AliceBlue
        Appearance229.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance229.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance229.FontData.BoldAsString = "True"
        Appearance229.TextHAlignAsString = "Left"
        Appearance229.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.GridObjectBegin.DisplayLayout.Override.HeaderAppearance = Appearance229
        Me.GridObjectBegin.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance41.BackColor = System.Drawing.Color.AliceBlue
        Me.GridObjectBegin.DisplayLayout.Override.RowAlternateAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.Color.AliceBlue
        Appearance42.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridObjectBegin.DisplayLayout.Override.RowSelectorAppearance = Appearance42
        Me.GridObjectBegin.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridObjectBegin.DisplayLayout.Override.RowSelectorWidth = 15
        Me.GridObjectBegin.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance43.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.ForeColor = System.Drawing.Color.Black
        Me.GridObjectBegin.DisplayLayout.Override.SelectedRowAppearance = Appearance43
        Me.GridObjectBegin.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridObjectBegin.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridObjectBegin.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridObjectBegin.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridObjectBegin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridObjectBegin.Location = New System.Drawing.Point(0, 0)
        Me.GridObjectBegin.Name = "GridObjectBegin"
        Me.GridObjectBegin.Size = New System.Drawing.Size(939, 360)
        Me.GridObjectBegin.TabIndex = 1
        '
        'Employee
        '
        Me.Employee.Controls.Add(Me.GridEmployee)
        Me.Employee.Location = New System.Drawing.Point(4, 22)
        Me.Employee.Name = "Employee"
        Me.Employee.Size = New System.Drawing.Size(939, 360)
        Me.Employee.TabIndex = 7
        Me.Employee.Text = "D.M Nhân viên"
        Me.Employee.UseVisualStyleBackColor = True
        '
        'GridEmployee
        '
        Appearance99.BackColor = System.Drawing.Color.White
        Me.GridEmployee.DisplayLayout.Appearance = Appearance99
        UltraGridBand8.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand8.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance91.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand8.Override.RowAppearance = Appearance91
        Me.GridEmployee.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.GridEmployee.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridEmployee.DisplayLayout.GroupByBox.Hidden = True
        Me.GridEmployee.DisplayLayout.InterBandSpacing = 10
        Me.GridEmployee.DisplayLayout.MaxColScrollRegions = 1
        Me.GridEmployee.DisplayLayout.MaxRowScrollRegions = 1
        Appearance82.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridEmployee.DisplayLayout.Override.ActiveCellAppearance = Appearance82
        Appearance92.BackColor = System.Drawing.Color.RoyalBlue
        Appearance92.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance92.FontData.BoldAsString = "True"
        Appearance92.ForeColor = System.Drawing.Color.White
        Me.GridEmployee.DisplayLayout.Override.ActiveRowAppearance = Appearance92
        Me.GridEmployee.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridEmployee.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridEmployee.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridEmployee.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance93.BackColor = System.Drawing.Color.Transparent
        Me.GridEmployee.DisplayLayout.Override.CardAreaAppearance = Appearance93
        Me.GridEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridEmployee.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridEmployee.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridEmployee.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance95.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridEmployee.DisplayLayout.Override.FilterRowAppearance = Appearance95
        Me.GridEmployee.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance97.BackColor = System.Drawing.Color.AliceBlue
        Appearance97.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance97.FontData.BoldAsString = "True"
        Appearance97.TextHAlignAsString = "Left"
        Appearance97.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.GridEmployee.DisplayLayout.Override.HeaderAppearance = Appearance97
        Me.GridEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance105.BackColor = System.Drawing.Color.AliceBlue
        Me.GridEmployee.DisplayLayout.Override.RowAlternateAppearance = Appearance105
        Appearance106.BackColor = System.Drawing.Color.AliceBlue
        Appearance106.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridEmployee.DisplayLayout.Override.RowSelectorAppearance = Appearance106
        Me.GridEmployee.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridEmployee.DisplayLayout.Override.RowSelectorWidth = 15
        Me.GridEmployee.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance124.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance124.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance124.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance124.ForeColor = System.Drawing.Color.Black
        Me.GridEmployee.DisplayLayout.Override.SelectedRowAppearance = Appearance124
        Me.GridEmployee.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridEmployee.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridEmployee.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridEmployee.Location = New System.Drawing.Point(0, 0)
        Me.GridEmployee.Name = "GridEmployee"
        Me.GridEmployee.Size = New System.Drawing.Size(939, 360)
        Me.GridEmployee.TabIndex = 1
        '
        'Nation
        '
        Me.Nation.Controls.Add(Me.GridNation)
        Me.Nation.Location = New System.Drawing.Point(4, 22)
        Me.Nation.Name = "Nation"
        Me.Nation.Size = New System.Drawing.Size(939, 360)
        Me.Nation.TabIndex = 8
        Me.Nation.Text = "Quốc gia"
        Me.Nation.UseVisualStyleBackColor = True
        '
        'GridNation
        '
        Appearance230.BackColor = System.Drawing.Color.White
        Me.GridNation.DisplayLayout.Appearance = Appearance230
        UltraGridBand9.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand9.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand9.Override.RowAppearance = Appearance14
        Me.GridNation.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.GridNation.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridNation.DisplayLayout.GroupByBox.Hidden = True
        Me.GridNation.DisplayLayout.InterBandSpacing = 10
        Me.GridNation.DisplayLayout.MaxColScrollRegions = 1
        Me.GridNation.DisplayLayout.MaxRowScrollRegions = 1
        Appearance231.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance231.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridNation.DisplayLayout.Override.ActiveCellAppearance = Appearance231
        Appearance3.BackColor = System.Drawing.Color.RoyalBlue
        Appearance3.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.White
        Me.GridNation.DisplayLayout.Override.ActiveRowAppearance = Appearance3
        Me.GridNation.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridNation.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridNation.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridNation.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.GridNation.DisplayLayout.Override.CardAreaAppearance = Appearance4
        Me.GridNation.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridNation.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridNation.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridNation.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridNation.DisplayLayout.Override.FilterRowAppearance = Appearance5
        Me.GridNation.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance232.BackColor = System.Drawing.Color.AliceBlue
        Appearance232.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance232.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance232.FontData.BoldAsString = "True"
        Appearance232.TextHAlignAsString = "Left"
        Appearance232.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.GridNation.DisplayLayout.Override.HeaderAppearance = Appearance232
        Me.GridNation.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance233.BackColor = System.Drawing.Color.AliceBlue
        Me.GridNation.DisplayLayout.Override.RowAlternateAppearance = Appearance233
        Appearance8.BackColor = System.Drawing.Color.AliceBlue
        Appearance8.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridNation.DisplayLayout.Override.RowSelectorAppearance = Appearance8
        Me.GridNation.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridNation.DisplayLayout.Override.RowSelectorWidth = 15
        Me.GridNation.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.ForeColor = System.Drawing.Color.Black
        Me.GridNation.DisplayLayout.Override.SelectedRowAppearance = Appearance9
        Me.GridNation.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridNation.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridNation.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridNation.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridNation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridNation.Location = New System.Drawing.Point(0, 0)
        Me.GridNation.Name = "GridNation"
        Me.GridNation.Size = New System.Drawing.Size(939, 360)
        Me.GridNation.TabIndex = 1
        '
        'Province
        '
        Me.Province.Controls.Add(Me.GridProvince)
        Me.Province.Location = New System.Drawing.Point(4, 22)
        Me.Province.Name = "Province"
        Me.Province.Size = New System.Drawing.Size(939, 360)
        Me.Province.TabIndex = 9
        Me.Province.Text = "Tỉnh thành"
        Me.Province.UseVisualStyleBackColor = True
        '
        'GridProvince
        '
        Appearance10.BackColor = System.Drawing.Color.White
        Me.GridProvince.DisplayLayout.Appearance = Appearance10
        UltraGridBand10.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand10.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance53.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand10.Override.RowAppearance = Appearance53
        Me.GridProvince.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.GridProvince.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridProvince.DisplayLayout.GroupByBox.Hidden = True
        Me.GridProvince.DisplayLayout.InterBandSpacing = 10
        Me.GridProvince.DisplayLayout.MaxColScrollRegions = 1
        Me.GridProvince.DisplayLayout.MaxRowScrollRegions = 1
        Appearance234.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance234.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridProvince.DisplayLayout.Override.ActiveCellAppearance = Appearance234
        Appearance153.BackColor = System.Drawing.Color.RoyalBlue
        Appearance153.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance153.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance153.FontData.BoldAsString = "True"
        Appearance153.ForeColor = System.Drawing.Color.White
        Me.GridProvince.DisplayLayout.Override.ActiveRowAppearance = Appearance153
        Me.GridProvince.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridProvince.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridProvince.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridProvince.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance235.BackColor = System.Drawing.Color.Transparent
        Me.GridProvince.DisplayLayout.Override.CardAreaAppearance = Appearance235
        Me.GridProvince.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridProvince.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridProvince.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridProvince.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance236.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridProvince.DisplayLayout.Override.FilterRowAppearance = Appearance236
        Me.GridProvince.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance157.BackColor = System.Drawing.Color.AliceBlue
        Appearance157.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance157.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance157.FontData.BoldAsString = "True"
        Appearance157.TextHAlignAsString = "Left"
        Appearance157.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.GridProvince.DisplayLayout.Override.HeaderAppearance = Appearance157
        Me.GridProvince.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance158.BackColor = System.Drawing.Color.AliceBlue
        Me.GridProvince.DisplayLayout.Override.RowAlternateAppearance = Appearance158
        Appearance159.BackColor = System.Drawing.Color.AliceBlue
        Appearance159.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance159.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridProvince.DisplayLayout.Override.RowSelectorAppearance = Appearance159
        Me.GridProvince.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridProvince.DisplayLayout.Override.RowSelectorWidth = 15
        Me.GridProvince.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance237.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance237.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance237.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance237.ForeColor = System.Drawing.Color.Black
        Me.GridProvince.DisplayLayout.Override.SelectedRowAppearance = Appearance237
        Me.GridProvince.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridProvince.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridProvince.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridProvince.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridProvince.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProvince.Location = New System.Drawing.Point(0, 0)
        Me.GridProvince.Name = "GridProvince"
        Me.GridProvince.Size = New System.Drawing.Size(939, 360)
        Me.GridProvince.TabIndex = 1
        '
        'District
        '
        Me.District.Controls.Add(Me.GridDistrict)
        Me.District.Location = New System.Drawing.Point(4, 22)
        Me.District.Name = "District"
        Me.District.Size = New System.Drawing.Size(939, 360)
        Me.District.TabIndex = 10
        Me.District.Text = "Quận - Huyện"
        Me.District.UseVisualStyleBackColor = True
        '
        'GridDistrict
        '
        Appearance98.BackColor = System.Drawing.Color.White
        Me.GridDistrict.DisplayLayout.Appearance = Appearance98
        UltraGridBand11.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand11.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance90.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand11.Override.RowAppearance = Appearance90
        Me.GridDistrict.DisplayLayout.BandsSerializer.Add(UltraGridBand11)
        Me.GridDistrict.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridDistrict.DisplayLayout.GroupByBox.Hidden = True
        Me.GridDistrict.DisplayLayout.InterBandSpacing = 10
        Me.GridDistrict.DisplayLayout.MaxColScrollRegions = 1
        Me.GridDistrict.DisplayLayout.MaxRowScrollRegions = 1
        Appearance81.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridDistrict.DisplayLayout.Override.ActiveCellAppearance = Appearance81
        Appearance94.BackColor = System.Drawing.Color.RoyalBlue
        Appearance94.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance94.FontData.BoldAsString = "True"
        Appearance94.ForeColor = System.Drawing.Color.White
        Me.GridDistrict.DisplayLayout.Override.ActiveRowAppearance = Appearance94
        Me.GridDistrict.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridDistrict.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridDistrict.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridDistrict.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance252.BackColor = System.Drawing.Color.Transparent
        Me.GridDistrict.DisplayLayout.Override.CardAreaAppearance = Appearance252
        Me.GridDistrict.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridDistrict.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridDistrict.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridDistrict.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance238.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridDistrict.DisplayLayout.Override.FilterRowAppearance = Appearance238
        Me.GridDistrict.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance15.BackColor = System.Drawing.Color.AliceBlue
        Appearance15.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.GridDistrict.DisplayLayout.Override.HeaderAppearance = Appearance15
        Me.GridDistrict.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance239.BackColor = System.Drawing.Color.AliceBlue
        Me.GridDistrict.DisplayLayout.Override.RowAlternateAppearance = Appearance239
        Appearance240.BackColor = System.Drawing.Color.AliceBlue
        Appearance240.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance240.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridDistrict.DisplayLayout.Override.RowSelectorAppearance = Appearance240
        Me.GridDistrict.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridDistrict.DisplayLayout.Override.RowSelectorWidth = 15
        Me.GridDistrict.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.ForeColor = System.Drawing.Color.Black
        Me.GridDistrict.DisplayLayout.Override.SelectedRowAppearance = Appearance21
        Me.GridDistrict.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridDistrict.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridDistrict.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridDistrict.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridDistrict.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDistrict.Location = New System.Drawing.Point(0, 0)
        Me.GridDistrict.Name = "GridDistrict"
        Me.GridDistrict.Size = New System.Drawing.Size(939, 360)
        Me.GridDistrict.TabIndex = 1
        '
        'OtherIncome
        '
        Me.OtherIncome.Controls.Add(Me.GridOtherIncome)
        Me.OtherIncome.Location = New System.Drawing.Point(4, 22)
        Me.OtherIncome.Name = "OtherIncome"
        Me.OtherIncome.Size = New System.Drawing.Size(939, 360)
        Me.OtherIncome.TabIndex = 11
        Me.OtherIncome.Text = "D.M Thu khác"
        Me.OtherIncome.UseVisualStyleBackColor = True
        '
        'GridOtherIncome
        '
        Appearance241.BackColor = System.Drawing.Color.White
        Me.GridOtherIncome.DisplayLayout.Appearance = Appearance241
        UltraGridBand12.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand12.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance52.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand12.Override.RowAppearance = Appearance52
        Me.GridOtherIncome.DisplayLayout.BandsSerializer.Add(UltraGridBand12)
        Me.GridOtherIncome.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridOtherIncome.DisplayLayout.GroupByBox.Hidden = True
        Me.GridOtherIncome.DisplayLayout.InterBandSpacing = 10
        Me.GridOtherIncome.DisplayLayout.MaxColScrollRegions = 1
        Me.GridOtherIncome.DisplayLayout.MaxRowScrollRegions = 1
        Appearance58.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridOtherIncome.DisplayLayout.Override.ActiveCellAppearance = Appearance58
        Appearance59.BackColor = System.Drawing.Color.RoyalBlue
        Appearance59.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance59.FontData.BoldAsString = "True"
        Appearance59.ForeColor = System.Drawing.Color.White
        Me.GridOtherIncome.DisplayLayout.Override.ActiveRowAppearance = Appearance59
        Me.GridOtherIncome.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridOtherIncome.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridOtherIncome.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridOtherIncome.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance60.BackColor = System.Drawing.Color.Transparent
        Me.GridOtherIncome.DisplayLayout.Override.CardAreaAppearance = Appearance60
        Me.GridOtherIncome.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridOtherIncome.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridOtherIncome.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridOtherIncome.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance242.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridOtherIncome.DisplayLayout.Override.FilterRowAppearance = Appearance242
        Me.GridOtherIncome.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance243.BackColor = System.Drawing.Color.AliceBlue
        Appearance243.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance243.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance243.FontData.BoldAsString = "True"
        Appearance243.TextHAlignAsString = "Left"
        Appearance243.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.GridOtherIncome.DisplayLayout.Override.HeaderAppearance = Appearance243
        Me.GridOtherIncome.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance244.BackColor = System.Drawing.Color.AliceBlue
        Me.GridOtherIncome.DisplayLayout.Override.RowAlternateAppearance = Appearance244
        Appearance65.BackColor = System.Drawing.Color.AliceBlue
        Appearance65.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridOtherIncome.DisplayLayout.Override.RowSelectorAppearance = Appearance65
        Me.GridOtherIncome.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridOtherIncome.DisplayLayout.Override.RowSelectorWidth = 15
        Me.GridOtherIncome.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance66.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance66.ForeColor = System.Drawing.Color.Black
        Me.GridOtherIncome.DisplayLayout.Override.SelectedRowAppearance = Appearance66
        Me.GridOtherIncome.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridOtherIncome.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridOtherIncome.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridOtherIncome.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridOtherIncome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOtherIncome.Location = New System.Drawing.Point(0, 0)
        Me.GridOtherIncome.Name = "GridOtherIncome"
        Me.GridOtherIncome.Size = New System.Drawing.Size(939, 360)
        Me.GridOtherIncome.TabIndex = 1
        '
        'OtherOutcome
        '
        Me.OtherOutcome.Controls.Add(Me.GridOtherOutcome)
        Me.OtherOutcome.Location = New System.Drawing.Point(4, 22)
        Me.OtherOutcome.Name = "OtherOutcome"
        Me.OtherOutcome.Size = New System.Drawing.Size(939, 360)
        Me.OtherOutcome.TabIndex = 12
        Me.OtherOutcome.Text = "D.M Chi khác"
        Me.OtherOutcome.UseVisualStyleBackColor = True
        '
        'GridOtherOutcome
        '
        Appearance67.BackColor = System.Drawing.Color.White
        Me.GridOtherOutcome.DisplayLayout.Appearance = Appearance67
        UltraGridBand13.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand13.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance61.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand13.Override.RowAppearance = Appearance61
        Me.GridOtherOutcome.DisplayLayout.BandsSerializer.Add(UltraGridBand13)
        Me.GridOtherOutcome.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridOtherOutcome.DisplayLayout.GroupByBox.Hidden = True
        Me.GridOtherOutcome.DisplayLayout.InterBandSpacing = 10
        Me.GridOtherOutcome.DisplayLayout.MaxColScrollRegions = 1
        Me.GridOtherOutcome.DisplayLayout.MaxRowScrollRegions = 1
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridOtherOutcome.DisplayLayout.Override.ActiveCellAppearance = Appearance71
        Appearance72.BackColor = System.Drawing.Color.RoyalBlue
        Appearance72.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance72.FontData.BoldAsString = "True"
        Appearance72.ForeColor = System.Drawing.Color.White
        Me.GridOtherOutcome.DisplayLayout.Override.ActiveRowAppearance = Appearance72
        Me.GridOtherOutcome.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridOtherOutcome.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridOtherOutcome.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridOtherOutcome.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance73.BackColor = System.Drawing.Color.Transparent
        Me.GridOtherOutcome.DisplayLayout.Override.CardAreaAppearance = Appearance73
        Me.GridOtherOutcome.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridOtherOutcome.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridOtherOutcome.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridOtherOutcome.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridOtherOutcome.DisplayLayout.Override.FilterRowAppearance = Appearance74
        Me.GridOtherOutcome.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance79.BackColor = System.Drawing.Color.AliceBlue
        Appearance79.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance79.FontData.BoldAsString = "True"
        Appearance79.TextHAlignAsString = "Left"
        Appearance79.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.GridOtherOutcome.DisplayLayout.Override.HeaderAppearance = Appearance79
        Me.GridOtherOutcome.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance80.BackColor = System.Drawing.Color.AliceBlue
        Me.GridOtherOutcome.DisplayLayout.Override.RowAlternateAppearance = Appearance80
        Appearance245.BackColor = System.Drawing.Color.AliceBlue
        Appearance245.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance245.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridOtherOutcome.DisplayLayout.Override.RowSelectorAppearance = Appearance245
        Me.GridOtherOutcome.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridOtherOutcome.DisplayLayout.Override.RowSelectorWidth = 15
        Me.GridOtherOutcome.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance246.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance246.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance246.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance246.ForeColor = System.Drawing.Color.Black
        Me.GridOtherOutcome.DisplayLayout.Override.SelectedRowAppearance = Appearance246
        Me.GridOtherOutcome.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridOtherOutcome.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridOtherOutcome.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridOtherOutcome.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridOtherOutcome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOtherOutcome.Location = New System.Drawing.Point(0, 0)
        Me.GridOtherOutcome.Name = "GridOtherOutcome"
        Me.GridOtherOutcome.Size = New System.Drawing.Size(939, 360)
        Me.GridOtherOutcome.TabIndex = 1
        '
        'Banks
        '
        Me.Banks.Controls.Add(Me.GridBank)
        Me.Banks.Location = New System.Drawing.Point(4, 22)
        Me.Banks.Name = "Banks"
        Me.Banks.Size = New System.Drawing.Size(939, 360)
        Me.Banks.TabIndex = 13
        Me.Banks.Text = "D.M Tài khoản"
        Me.Banks.UseVisualStyleBackColor = True
        '
        'GridBank
        '
        Appearance247.BackColor = System.Drawing.Color.White
        Me.GridBank.DisplayLayout.Appearance = Appearance247
        UltraGridBand14.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        UltraGridBand14.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance138.BorderColor = System.Drawing.SystemColors.InactiveCaption
        UltraGridBand14.Override.RowAppearance = Appearance138
        Me.GridBank.DisplayLayout.BandsSerializer.Add(UltraGridBand14)
        Me.GridBank.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.GridBank.DisplayLayout.GroupByBox.Hidden = True
        Me.GridBank.DisplayLayout.InterBandSpacing = 10
        Me.GridBank.DisplayLayout.MaxColScrollRegions = 1
        Me.GridBank.DisplayLayout.MaxRowScrollRegions = 1
        Appearance129.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridBank.DisplayLayout.Override.ActiveCellAppearance = Appearance129
        Appearance130.BackColor = System.Drawing.Color.RoyalBlue
        Appearance130.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance130.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance130.FontData.BoldAsString = "True"
        Appearance130.ForeColor = System.Drawing.Color.White
        Me.GridBank.DisplayLayout.Override.ActiveRowAppearance = Appearance130
        Me.GridBank.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridBank.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridBank.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridBank.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance131.BackColor = System.Drawing.Color.Transparent
        Me.GridBank.DisplayLayout.Override.CardAreaAppearance = Appearance131
        Me.GridBank.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridBank.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
        Me.GridBank.DisplayLayout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
        Me.GridBank.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
        Appearance133.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridBank.DisplayLayout.Override.FilterRowAppearance = Appearance133
        Me.GridBank.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance249.BackColor = System.Drawing.Color.AliceBlue
        Appearance249.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance249.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance249.FontData.BoldAsString = "True"
        Appearance249.TextHAlignAsString = "Left"
        Appearance249.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.GridBank.DisplayLayout.Override.HeaderAppearance = Appearance249
        Me.GridBank.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance250.BackColor = System.Drawing.Color.AliceBlue
        Me.GridBank.DisplayLayout.Override.RowAlternateAppearance = Appearance250
        Appearance251.BackColor = System.Drawing.Color.AliceBlue
        Appearance251.BackColor2 = System.Drawing.SystemColors.GradientInactiveCaption
        Appearance251.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridBank.DisplayLayout.Override.RowSelectorAppearance = Appearance251
        Me.GridBank.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.GridBank.DisplayLayout.Override.RowSelectorWidth = 15
        Me.GridBank.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance137.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance137.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance137.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance137.ForeColor = System.Drawing.Color.Black
        Me.GridBank.DisplayLayout.Override.SelectedRowAppearance = Appearance137
        Me.GridBank.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GridBank.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridBank.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridBank.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridBank.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBank.Location = New System.Drawing.Point(0, 0)
        Me.GridBank.Name = "GridBank"
        Me.GridBank.Size = New System.Drawing.Size(939, 360)
        Me.GridBank.TabIndex = 2
        '
        'frmImportFromBMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(953, 540)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmImportFromBMS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import du lieu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabGrid.ResumeLayout(False)
        Me.GroupProduct.ResumeLayout(False)
        CType(Me.GridGroupProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Product.ResumeLayout(False)
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupObject.ResumeLayout(False)
        CType(Me.GridGroupObject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Objects.ResumeLayout(False)
        CType(Me.GridObject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Store.ResumeLayout(False)
        CType(Me.GridStore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BeginProduct.ResumeLayout(False)
        CType(Me.GridProductBegin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BeginDebt.ResumeLayout(False)
        CType(Me.GridObjectBegin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Employee.ResumeLayout(False)
        CType(Me.GridEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Nation.ResumeLayout(False)
        CType(Me.GridNation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Province.ResumeLayout(False)
        CType(Me.GridProvince, System.ComponentModel.ISupportInitialize).EndInit()
        Me.District.ResumeLayout(False)
        CType(Me.GridDistrict, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OtherIncome.ResumeLayout(False)
        CType(Me.GridOtherIncome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OtherOutcome.ResumeLayout(False)
        CType(Me.GridOtherOutcome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Banks.ResumeLayout(False)
        CType(Me.GridBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

Partial Class Main_Frm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btSD = New System.Windows.Forms.Button()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btShaChart = New System.Windows.Forms.Button()
        Me.grpZ = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XAxis1 = New NationalInstruments.UI.XAxis()
        Me.YAxis1 = New NationalInstruments.UI.YAxis()
        Me.dvList = New System.Windows.Forms.DataGridView()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScatterPlot1 = New NationalInstruments.UI.ScatterPlot()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.statusLAN = New System.Windows.Forms.ToolStripStatusLabel()
        Me.OpenPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.grpX = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ScatterPlot3 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis3 = New NationalInstruments.UI.XAxis()
        Me.YAxis3 = New NationalInstruments.UI.YAxis()
        Me.grpdb = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ScatterPlot4 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis4 = New NationalInstruments.UI.XAxis()
        Me.YAxis4 = New NationalInstruments.UI.YAxis()
        Me.fftDB = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ScatterPlot8 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis8 = New NationalInstruments.UI.XAxis()
        Me.YAxis8 = New NationalInstruments.UI.YAxis()
        Me.fftX = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ScatterPlot7 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis7 = New NationalInstruments.UI.XAxis()
        Me.YAxis7 = New NationalInstruments.UI.YAxis()
        Me.fftY = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ScatterPlot6 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis6 = New NationalInstruments.UI.XAxis()
        Me.YAxis6 = New NationalInstruments.UI.YAxis()
        Me.fftZ = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.ScatterPlot5 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis5 = New NationalInstruments.UI.XAxis()
        Me.YAxis5 = New NationalInstruments.UI.YAxis()
        Me.dvMax = New System.Windows.Forms.DataGridView()
        Me.XyCursor1 = New NationalInstruments.UI.XYCursor()
        Me.XyCursor4 = New NationalInstruments.UI.XYCursor()
        Me.XyCursor3 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot9 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot12 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot11 = New NationalInstruments.UI.ScatterPlot()
        Me.DownloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EndToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LevelSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WAVEONSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectionSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtIP = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPass = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btConnect = New System.Windows.Forms.Button()
        Me.btMeasureLevel = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbDPM = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btEdit = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btDelete = New System.Windows.Forms.Button()
        Me.btPreview = New System.Windows.Forms.Button()
        Me.btExport = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.grpSpecS = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor5 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot13 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis9 = New NationalInstruments.UI.XAxis()
        Me.YAxis9 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot14 = New NationalInstruments.UI.ScatterPlot()
        Me.grpSpecX = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor6 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot15 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis10 = New NationalInstruments.UI.XAxis()
        Me.YAxis10 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot16 = New NationalInstruments.UI.ScatterPlot()
        Me.grpSpecY = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor7 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot17 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis11 = New NationalInstruments.UI.XAxis()
        Me.YAxis11 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot18 = New NationalInstruments.UI.ScatterPlot()
        Me.grpSpecZ = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor8 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot19 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis12 = New NationalInstruments.UI.XAxis()
        Me.YAxis12 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot20 = New NationalInstruments.UI.ScatterPlot()
        Me.dvHistoMax = New System.Windows.Forms.DataGridView()
        Me.dvSpectrumMax = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.dvMaxV = New System.Windows.Forms.DataGridView()
        Me.grpMaxV_Mic = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor9 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot21 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis13 = New NationalInstruments.UI.XAxis()
        Me.YAxis13 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot22 = New NationalInstruments.UI.ScatterPlot()
        Me.grpMaxV_X = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor13 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot29 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis17 = New NationalInstruments.UI.XAxis()
        Me.YAxis17 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot30 = New NationalInstruments.UI.ScatterPlot()
        Me.grpMaxV_Y = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor14 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot31 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis18 = New NationalInstruments.UI.XAxis()
        Me.YAxis18 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot32 = New NationalInstruments.UI.ScatterPlot()
        Me.grpMaxV_Z = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor15 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot33 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis19 = New NationalInstruments.UI.XAxis()
        Me.YAxis19 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot34 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot35 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot38 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot37 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot42 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot41 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot40 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot39 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot49 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot48 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot47 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot46 = New NationalInstruments.UI.ScatterPlot()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.dvInfo_RTG = New System.Windows.Forms.DataGridView()
        Me.dvMax_RTG = New System.Windows.Forms.DataGridView()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.grpRTG_S = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor16 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot50 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis20 = New NationalInstruments.UI.XAxis()
        Me.YAxis20 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot51 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot52 = New NationalInstruments.UI.ScatterPlot()
        Me.grpRTG_X = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor17 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot53 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis21 = New NationalInstruments.UI.XAxis()
        Me.YAxis21 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot54 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot55 = New NationalInstruments.UI.ScatterPlot()
        Me.grpRTG_Y = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor18 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot56 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis22 = New NationalInstruments.UI.XAxis()
        Me.YAxis22 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot57 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot58 = New NationalInstruments.UI.ScatterPlot()
        Me.grpRTG_Z = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor19 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot59 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis23 = New NationalInstruments.UI.XAxis()
        Me.YAxis23 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot60 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot61 = New NationalInstruments.UI.ScatterPlot()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbFFT_S = New System.Windows.Forms.Label()
        Me.lbFFT_X = New System.Windows.Forms.Label()
        Me.lbFFT_Y = New System.Windows.Forms.Label()
        Me.lbFFT_Z = New System.Windows.Forms.Label()
        Me.dvVib = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dvSound = New System.Windows.Forms.DataGridView()
        Me.grpRTE_S = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor20 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot62 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis24 = New NationalInstruments.UI.XAxis()
        Me.YAxis24 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot63 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot64 = New NationalInstruments.UI.ScatterPlot()
        Me.grpRTE_X = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor21 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot65 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis25 = New NationalInstruments.UI.XAxis()
        Me.YAxis25 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot66 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot67 = New NationalInstruments.UI.ScatterPlot()
        Me.grpRTE_Y = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor22 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot68 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis26 = New NationalInstruments.UI.XAxis()
        Me.YAxis26 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot69 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot70 = New NationalInstruments.UI.ScatterPlot()
        Me.grpRTE_Z = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor23 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot71 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis27 = New NationalInstruments.UI.XAxis()
        Me.YAxis27 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot72 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot73 = New NationalInstruments.UI.ScatterPlot()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.grpHistoY = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor11 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot25 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis15 = New NationalInstruments.UI.XAxis()
        Me.YAxis15 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot26 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot44 = New NationalInstruments.UI.ScatterPlot()
        Me.grpHistoZ = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor12 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot27 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis16 = New NationalInstruments.UI.XAxis()
        Me.YAxis16 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot28 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot43 = New NationalInstruments.UI.ScatterPlot()
        Me.grpHistoX = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor10 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot23 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis14 = New NationalInstruments.UI.XAxis()
        Me.YAxis14 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot24 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot45 = New NationalInstruments.UI.ScatterPlot()
        Me.RealTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RealTime_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.RealTimeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Request_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ReadTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ScatterPlot36 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis2 = New NationalInstruments.UI.XAxis()
        Me.YAxis2 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot10 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot2 = New NationalInstruments.UI.ScatterPlot()
        Me.XyCursor2 = New NationalInstruments.UI.XYCursor()
        Me.grpY = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor24 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot74 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis28 = New NationalInstruments.UI.XAxis()
        Me.YAxis28 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot75 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot76 = New NationalInstruments.UI.ScatterPlot()
        Me.OpenRealTimeDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RTGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WCDMASetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.dvMaxVel = New System.Windows.Forms.DataGridView()
        Me.fName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.XValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vector = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sound = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.grpHistoS = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.XyCursor25 = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlot77 = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis29 = New NationalInstruments.UI.XAxis()
        Me.YAxis29 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlot78 = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlot79 = New NationalInstruments.UI.ScatterPlot()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.grpZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.grpY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fftDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fftX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fftY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fftZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpdb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dvSpectrumMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSpecS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSpecX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSpecY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSpecZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.grpHistoS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHistoX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHistoY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHistoZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvHistoMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.grpMaxV_Y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvMaxV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMaxV_Mic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMaxV_X, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMaxV_Z, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.grpRTG_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRTG_X, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRTG_Y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRTG_Z, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvInfo_RTG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvMax_RTG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.grpRTE_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRTE_X, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRTE_Y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRTE_Z, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvSound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvVib, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvMaxVel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpZ
        '
        Me.grpZ.Border = NationalInstruments.UI.Border.None
        Me.grpZ.CaptionBackColor = System.Drawing.Color.White
        Me.grpZ.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.grpZ.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor1})
        Me.grpZ.Location = New System.Drawing.Point(6, 87)
        Me.grpZ.Name = "grpZ"
        Me.grpZ.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpZ.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpZ.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot1, Me.ScatterPlot9, Me.ScatterPlot35})
        Me.grpZ.Size = New System.Drawing.Size(1252, 133)
        Me.grpZ.TabIndex = 1
        Me.grpZ.UseColorGenerator = True
        Me.grpZ.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis1})
        Me.grpZ.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis1})
        '
        'XyCursor1
        '
        Me.XyCursor1.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor1.Plot = Me.ScatterPlot1
        Me.XyCursor1.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor1.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        '
        'ScatterPlot1
        '
        Me.ScatterPlot1.HistoryCapacity = 1000000
        Me.ScatterPlot1.LineColor = System.Drawing.Color.Red
        Me.ScatterPlot1.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot1.LineWidth = 2.0!
        Me.ScatterPlot1.XAxis = Me.XAxis1
        Me.ScatterPlot1.YAxis = Me.YAxis1
        '
        'YAxis1
        '
        Me.YAxis1.Caption = "Vert. (Z) (mm/s)"
        '
        'ScatterPlot9
        '
        Me.ScatterPlot9.HistoryCapacity = 1000000
        Me.ScatterPlot9.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot9.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot9.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot9.XAxis = Me.XAxis1
        Me.ScatterPlot9.YAxis = Me.YAxis1
        '
        'ScatterPlot35
        '
        Me.ScatterPlot35.HistoryCapacity = 1000000
        Me.ScatterPlot35.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot35.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot35.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot35.XAxis = Me.XAxis1
        Me.ScatterPlot35.YAxis = Me.YAxis1
        '
        'dvList
        '
        Me.dvList.AllowUserToAddRows = False
        Me.dvList.AllowUserToDeleteRows = False
        Me.dvList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dvList.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dvList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dvList.ColumnHeadersHeight = 35
        Me.dvList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dvList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column17})
        Me.dvList.Location = New System.Drawing.Point(6, 162)
        Me.dvList.Name = "dvList"
        Me.dvList.RowHeadersVisible = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dvList.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dvList.RowTemplate.Height = 23
        Me.dvList.Size = New System.Drawing.Size(1483, 147)
        Me.dvList.TabIndex = 15
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1.HeaderText = "No."
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.HeaderText = "Date/Time"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column3.HeaderText = "Product S/N"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column4.HeaderText = "Method"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column5.HeaderText = "Vert.(Z) (mm/s)"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column6.HeaderText = "Long.(Y) (mm/s)"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column7.HeaderText = "Trans.(X) (mm/s)"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column8
        '
        Me.Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column8.HeaderText = "Mic"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column9
        '
        Me.Column9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column9.HeaderText = "Vector Sum (mm/s)"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column10
        '
        Me.Column10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column10.HeaderText = "Location"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column11
        '
        Me.Column11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column11.HeaderText = "File Name"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column12
        '
        Me.Column12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column12.HeaderText = "Project"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column13
        '
        Me.Column13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column13.HeaderText = "Path"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column14
        '
        Me.Column14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column14.HeaderText = "Sampling"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column15
        '
        Me.Column15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column15.HeaderText = "Record Time"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column16
        '
        Me.Column16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column16.HeaderText = "Trigger Level"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        Me.Column16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column17
        '
        Me.Column17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column17.HeaderText = "Company"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        Me.Column17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.grpZ)
        Me.TabPage1.Controls.Add(Me.grpY)
        Me.TabPage1.Controls.Add(Me.dvMax)
        Me.TabPage1.Controls.Add(Me.fftDB)
        Me.TabPage1.Controls.Add(Me.fftX)
        Me.TabPage1.Controls.Add(Me.fftY)
        Me.TabPage1.Controls.Add(Me.fftZ)
        Me.TabPage1.Controls.Add(Me.grpdb)
        Me.TabPage1.Controls.Add(Me.grpX)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1475, 663)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Velocity"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'grpY
        '
        Me.grpY.Border = NationalInstruments.UI.Border.None
        Me.grpY.CaptionBackColor = System.Drawing.Color.White
        Me.grpY.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.grpY.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor24})
        Me.grpY.Location = New System.Drawing.Point(6, 228)
        Me.grpY.Name = "grpY"
        Me.grpY.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpY.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpY.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot74, Me.ScatterPlot75, Me.ScatterPlot76})
        Me.grpY.Size = New System.Drawing.Size(1252, 133)
        Me.grpY.TabIndex = 2
        Me.grpY.UseColorGenerator = True
        Me.grpY.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis28})
        Me.grpY.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis28})
        '
        'XyCursor24
        '
        Me.XyCursor24.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor24.Plot = Me.ScatterPlot74
        Me.XyCursor24.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor24.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        '
        'ScatterPlot74
        '
        Me.ScatterPlot74.HistoryCapacity = 1000000
        Me.ScatterPlot74.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot74.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot74.LineWidth = 2.0!
        Me.ScatterPlot74.XAxis = Me.XAxis28
        Me.ScatterPlot74.YAxis = Me.YAxis28
        '
        'YAxis28
        '
        Me.YAxis28.Caption = "Long. (Y) (mm/s)"
        '
        'ScatterPlot75
        '
        Me.ScatterPlot75.HistoryCapacity = 1000000
        Me.ScatterPlot75.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot75.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot75.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot75.XAxis = Me.XAxis28
        Me.ScatterPlot75.YAxis = Me.YAxis28
        '
        'ScatterPlot76
        '
        Me.ScatterPlot76.HistoryCapacity = 1000000
        Me.ScatterPlot76.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot76.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot76.LineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.ScatterPlot76.XAxis = Me.XAxis28
        Me.ScatterPlot76.YAxis = Me.YAxis28
        '
        'dvMax
        '
        Me.dvMax.AllowUserToAddRows = False
        Me.dvMax.AllowUserToDeleteRows = False
        Me.dvMax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dvMax.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dvMax.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dvMax.ColumnHeadersHeight = 35
        Me.dvMax.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dvMax.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column32, Me.Column33, Me.Column34, Me.Column35})
        Me.dvMax.Location = New System.Drawing.Point(3, 6)
        Me.dvMax.Name = "dvMax"
        Me.dvMax.RowHeadersVisible = False
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dvMax.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dvMax.RowTemplate.Height = 23
        Me.dvMax.Size = New System.Drawing.Size(1466, 75)
        Me.dvMax.TabIndex = 0
        '
        'Column32
        '
        Me.Column32.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column32.HeaderText = "Vert.(Z) (mm/s)"
        Me.Column32.Name = "Column32"
        Me.Column32.ReadOnly = True
        Me.Column32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column33
        '
        Me.Column33.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column33.HeaderText = "Long.(Y) (mm/s)"
        Me.Column33.Name = "Column33"
        Me.Column33.ReadOnly = True
        Me.Column33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column34
        '
        Me.Column34.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column34.HeaderText = "Trans.(X) (mm/s)"
        Me.Column34.Name = "Column34"
        Me.Column34.ReadOnly = True
        Me.Column34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column35
        '
        Me.Column35.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column35.HeaderText = "Mic"
        Me.Column35.Name = "Column35"
        Me.Column35.ReadOnly = True
        Me.Column35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'fftDB
        '
        Me.fftDB.Border = NationalInstruments.UI.Border.None
        Me.fftDB.CaptionBackColor = System.Drawing.Color.White
        Me.fftDB.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.fftDB.Location = New System.Drawing.Point(1264, 510)
        Me.fftDB.Name = "fftDB"
        Me.fftDB.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.fftDB.PlotAreaColor = System.Drawing.Color.Transparent
        Me.fftDB.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot8})
        Me.fftDB.Size = New System.Drawing.Size(205, 133)
        Me.fftDB.TabIndex = 8
        Me.fftDB.UseColorGenerator = True
        Me.fftDB.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis8})
        Me.fftDB.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis8})
        '
        'ScatterPlot8
        '
        Me.ScatterPlot8.HistoryCapacity = 1000000
        Me.ScatterPlot8.LineColor = System.Drawing.Color.Fuchsia
        Me.ScatterPlot8.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot8.LineWidth = 2.0!
        Me.ScatterPlot8.XAxis = Me.XAxis8
        Me.ScatterPlot8.YAxis = Me.YAxis8
        '
        'XAxis8
        '
        Me.XAxis8.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis8.Range = New NationalInstruments.UI.Range(3.0R, 100.0R)
        '
        'YAxis8
        '
        Me.YAxis8.Caption = "Mic"
        '
        'fftX
        '
        Me.fftX.Border = NationalInstruments.UI.Border.None
        Me.fftX.CaptionBackColor = System.Drawing.Color.White
        Me.fftX.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.fftX.Location = New System.Drawing.Point(1264, 369)
        Me.fftX.Name = "fftX"
        Me.fftX.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.fftX.PlotAreaColor = System.Drawing.Color.Transparent
        Me.fftX.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot7})
        Me.fftX.Size = New System.Drawing.Size(205, 133)
        Me.fftX.TabIndex = 7
        Me.fftX.UseColorGenerator = True
        Me.fftX.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis7})
        Me.fftX.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis7})
        '
        'ScatterPlot7
        '
        Me.ScatterPlot7.HistoryCapacity = 1000000
        Me.ScatterPlot7.LineColor = System.Drawing.Color.Blue
        Me.ScatterPlot7.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot7.LineWidth = 2.0!
        Me.ScatterPlot7.XAxis = Me.XAxis7
        Me.ScatterPlot7.YAxis = Me.YAxis7
        '
        'XAxis7
        '
        Me.XAxis7.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis7.Range = New NationalInstruments.UI.Range(3.0R, 100.0R)
        '
        'YAxis7
        '
        Me.YAxis7.Caption = "Trans. (X)"
        '
        'fftY
        '
        Me.fftY.Border = NationalInstruments.UI.Border.None
        Me.fftY.CaptionBackColor = System.Drawing.Color.White
        Me.fftY.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.fftY.Location = New System.Drawing.Point(1264, 228)
        Me.fftY.Name = "fftY"
        Me.fftY.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.fftY.PlotAreaColor = System.Drawing.Color.Transparent
        Me.fftY.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot6})
        Me.fftY.Size = New System.Drawing.Size(205, 133)
        Me.fftY.TabIndex = 6
        Me.fftY.UseColorGenerator = True
        Me.fftY.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis6})
        Me.fftY.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis6})
        '
        'ScatterPlot6
        '
        Me.ScatterPlot6.HistoryCapacity = 1000000
        Me.ScatterPlot6.LineColor = System.Drawing.Color.Black
        Me.ScatterPlot6.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot6.LineWidth = 2.0!
        Me.ScatterPlot6.XAxis = Me.XAxis6
        Me.ScatterPlot6.YAxis = Me.YAxis6
        '
        'XAxis6
        '
        Me.XAxis6.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis6.Range = New NationalInstruments.UI.Range(3.0R, 100.0R)
        '
        'YAxis6
        '
        Me.YAxis6.Caption = "Long. (Y)"
        '
        'fftZ
        '
        Me.fftZ.Border = NationalInstruments.UI.Border.None
        Me.fftZ.CaptionBackColor = System.Drawing.Color.White
        Me.fftZ.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.fftZ.Location = New System.Drawing.Point(1264, 87)
        Me.fftZ.Name = "fftZ"
        Me.fftZ.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.fftZ.PlotAreaColor = System.Drawing.Color.Transparent
        Me.fftZ.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot5})
        Me.fftZ.Size = New System.Drawing.Size(205, 133)
        Me.fftZ.TabIndex = 5
        Me.fftZ.UseColorGenerator = True
        Me.fftZ.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis5})
        Me.fftZ.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis5})
        '
        'ScatterPlot5
        '
        Me.ScatterPlot5.HistoryCapacity = 1000000
        Me.ScatterPlot5.LineColor = System.Drawing.Color.Red
        Me.ScatterPlot5.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserColor
        Me.ScatterPlot5.LineWidth = 2.0!
        Me.ScatterPlot5.XAxis = Me.XAxis5
        Me.ScatterPlot5.YAxis = Me.YAxis5
        '
        'XAxis5
        '
        Me.XAxis5.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis5.Range = New NationalInstruments.UI.Range(3.0R, 100.0R)
        '
        'YAxis5
        '
        Me.YAxis5.Caption = "Vert. (Z)"
        '
        'grpdb
        '
        Me.grpdb.Border = NationalInstruments.UI.Border.None
        Me.grpdb.CaptionBackColor = System.Drawing.Color.White
        Me.grpdb.CaptionPosition = NationalInstruments.UI.CaptionPosition.Inside
        Me.grpdb.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor4})
        Me.grpdb.Location = New System.Drawing.Point(6, 510)
        Me.grpdb.Name = "grpdb"
        Me.grpdb.PlotAreaBorder = NationalInstruments.UI.Border.Etched
        Me.grpdb.PlotAreaColor = System.Drawing.Color.Transparent
        Me.grpdb.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot4, Me.ScatterPlot12, Me.ScatterPlot38})
        Me.grpdb.Size = New System.Drawing.Size(1252, 133)
        Me.grpdb.TabIndex = 4
        Me.grpdb.UseColorGenerator = True
        Me.grpdb.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis4})
        Me.grpdb.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis4})
        '
        'XyCursor4
        '
        Me.XyCursor4.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        Me.XyCursor4.Plot = Me.ScatterPlot4
        Me.XyCursor4.PointStyle = NationalInstruments.UI.PointStyle.SolidTriangleUp
        Me.XyCursor4.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.None
        InitializeSpectrumHistogramTabs()
        InitializeMaxVelocityRealTimeTabs()
        InitializeAccelerationTabMenusGroups()
        InitializeButtonsTimersLayout()
    End Sub

End Class

Partial Class PRD03
    Inherits System.Windows.Forms.Form

    Friend WithEvents TbxJUL_PLUS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxJUN_PLUS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAY_PLUS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxAPR_PLUS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAR_PLUS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxFEB_PLUS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDEC_FUND_INT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNOV_FUND_INT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxOCT_FUND_INT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSEP_FUND_INT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxAUG_FUND_INT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxJUL_FUND_INT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxJUN_FUND_INT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAY_FUND_INT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxAPR_FUND_INT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAR_FUND_INT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxFEB_FUND_INT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxJAN_FUND_INT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDEC_FUND As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl79 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNOV_FUND As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl74 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxOCT_FUND As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl69 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxSEP_FUND As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl64 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxAUG_FUND As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxJUL_FUND As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxJUN_FUND As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl78 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxMAY_FUND As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl68 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxAPR_FUND As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxMAR_FUND As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl77 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl72 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl62 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxFEB_FUND As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl76 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl71 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl66 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl61 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl75 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl70 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl65 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.TbxYEAR = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPCODE = New TextBoxSearchPFRF
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPNAME = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.TbxFUND_NO = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.TbxFUND_STATUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMONTH = New DevExpress.XtraEditors.TextEdit
        Me.ChkCANCEL_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.TbxFUND_DATE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.TbxFIVE_DATE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.TbxOUT_MONTH = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.TbxOUT_YEAR = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.TbxBF_FUND = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.TbxBF_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.TbxFUND_SUM = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPLUS_SUM = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.TbxFUND_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPLUS_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl
        Me.TbxJAN_FUND = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl
        Me.TbxFEB_FUND = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMAR_FUND = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl
        Me.TbxAPR_FUND = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMAY_FUND = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl
        Me.TbxJUN_FUND = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl
        Me.TbxJUL_FUND = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl
        Me.TbxAUG_FUND = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl
        Me.TbxSEP_FUND = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl
        Me.TbxOCT_FUND = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNOV_FUND = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl
        Me.TbxDEC_FUND = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl
        Me.TbxT_FUND = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl
        Me.TbxJAN_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl
        Me.TbxFEB_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMAR_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl
        Me.TbxAPR_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMAY_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl
        Me.TbxJUN_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl
        Me.TbxJUL_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl
        Me.TbxAUG_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl
        Me.TbxSEP_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl
        Me.TbxOCT_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNOV_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl
        Me.TbxDEC_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl
        Me.TbxT_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl
        Me.TbxJAN_FUND_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl
        Me.TbxFEB_FUND_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMAR_FUND_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl61 = New DevExpress.XtraEditors.LabelControl
        Me.TbxAPR_FUND_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl62 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMAY_FUND_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl63 = New DevExpress.XtraEditors.LabelControl
        Me.TbxJUN_FUND_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl
        Me.TbxJUL_FUND_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl65 = New DevExpress.XtraEditors.LabelControl
        Me.TbxAUG_FUND_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl66 = New DevExpress.XtraEditors.LabelControl
        Me.TbxSEP_FUND_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl67 = New DevExpress.XtraEditors.LabelControl
        Me.TbxOCT_FUND_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl68 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNOV_FUND_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl69 = New DevExpress.XtraEditors.LabelControl
        Me.TbxDEC_FUND_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl70 = New DevExpress.XtraEditors.LabelControl
        Me.TbxT_FUND_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl71 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl72 = New DevExpress.XtraEditors.LabelControl
        Me.TbxJAN_PLUS_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl73 = New DevExpress.XtraEditors.LabelControl
        Me.TbxFEB_PLUS_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl74 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMAR_PLUS_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl75 = New DevExpress.XtraEditors.LabelControl
        Me.TbxAPR_PLUS_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl76 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMAY_PLUS_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl77 = New DevExpress.XtraEditors.LabelControl
        Me.TbxJUN_PLUS_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl78 = New DevExpress.XtraEditors.LabelControl
        Me.TbxJUL_PLUS_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl79 = New DevExpress.XtraEditors.LabelControl
        Me.TbxAUG_PLUS_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl80 = New DevExpress.XtraEditors.LabelControl
        Me.TbxSEP_PLUS_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl81 = New DevExpress.XtraEditors.LabelControl
        Me.TbxOCT_PLUS_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl82 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNOV_PLUS_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl83 = New DevExpress.XtraEditors.LabelControl
        Me.TbxDEC_PLUS_INT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl84 = New DevExpress.XtraEditors.LabelControl
        Me.TbxT_PLUS_INT = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.BtnDelete = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TbxFUND_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFUND_STATUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMONTH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCANCEL_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFUND_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFIVE_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOUT_MONTH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOUT_YEAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBF_FUND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBF_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFUND_SUM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPLUS_SUM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFUND_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPLUS_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.TbxJAN_FUND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFEB_FUND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAR_FUND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxAPR_FUND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAY_FUND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJUN_FUND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJUL_FUND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxAUG_FUND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSEP_FUND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOCT_FUND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNOV_FUND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDEC_FUND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxT_FUND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJAN_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFEB_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAR_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxAPR_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAY_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJUN_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJUL_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxAUG_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSEP_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOCT_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNOV_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDEC_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxT_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJAN_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFEB_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAR_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxAPR_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAY_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJUN_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJUL_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxAUG_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSEP_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOCT_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNOV_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDEC_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxT_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJAN_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFEB_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAR_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxAPR_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAY_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJUN_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJUL_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxAUG_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSEP_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOCT_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNOV_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDEC_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxT_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("EucrosiaUPC", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl2)
        Me.GroupControl1.Controls.Add(Me.PanelControl3)
        Me.GroupControl1.Controls.Add(Me.PanelControl5)
        Me.GroupControl1.Controls.Add(Me.BtnSave)
        Me.GroupControl1.Controls.Add(Me.BtnClear)
        Me.GroupControl1.Controls.Add(Me.BtnDelete)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(760, 676)
        Me.GroupControl1.Text = "[PRD03] ปรับปรุงแฟ้มเงินสะสม ปจด."
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.TbxYEAR)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TbxPCODE)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.TbxPNAME)
        Me.PanelControl1.Location = New System.Drawing.Point(5, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(750, 49)
        Me.PanelControl1.TabIndex = 0
        Me.LabelControl1.Location = New System.Drawing.Point(15, 17)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(12, 16)
        Me.LabelControl1.Text = "ปี"
        Me.TbxYEAR.EnterMoveNextControl = True
        Me.TbxYEAR.Location = New System.Drawing.Point(35, 15)
        Me.TbxYEAR.Name = "TbxYEAR"
        Me.TbxYEAR.Properties.Mask.EditMask = "\d\d\d\d"
        Me.TbxYEAR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxYEAR.Properties.Mask.ShowPlaceHolders = False
        Me.TbxYEAR.Size = New System.Drawing.Size(50, 20)
        Me.TbxYEAR.TabIndex = 0
        Me.LabelControl2.Location = New System.Drawing.Point(105, 17)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl2.Text = "รหัสพนักงาน"
        Me.TbxPCODE.Location = New System.Drawing.Point(185, 14)
        Me.TbxPCODE.Name = "TbxPCODE"
        Me.TbxPCODE.Size = New System.Drawing.Size(128, 22)
        Me.TbxPCODE.TabIndex = 1
        Me.LabelControl7.Location = New System.Drawing.Point(335, 17)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl7.Text = "ชื่อ-สกุล"
        Me.TbxPNAME.Location = New System.Drawing.Point(390, 15)
        Me.TbxPNAME.Name = "TbxPNAME"
        Me.TbxPNAME.Properties.ReadOnly = True
        Me.TbxPNAME.Size = New System.Drawing.Size(345, 20)
        Me.TbxPNAME.TabIndex = 2
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.TbxFUND_NO)
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.TbxFUND_STATUS)
        Me.PanelControl2.Controls.Add(Me.LabelControl9)
        Me.PanelControl2.Controls.Add(Me.TbxMONTH)
        Me.PanelControl2.Controls.Add(Me.ChkCANCEL_FLAG)
        Me.PanelControl2.Controls.Add(Me.LabelControl10)
        Me.PanelControl2.Controls.Add(Me.TbxFUND_DATE)
        Me.PanelControl2.Controls.Add(Me.LabelControl11)
        Me.PanelControl2.Controls.Add(Me.TbxFIVE_DATE)
        Me.PanelControl2.Controls.Add(Me.LabelControl12)
        Me.PanelControl2.Controls.Add(Me.LabelControl13)
        Me.PanelControl2.Controls.Add(Me.LabelControl14)
        Me.PanelControl2.Controls.Add(Me.TbxOUT_MONTH)
        Me.PanelControl2.Controls.Add(Me.LabelControl15)
        Me.PanelControl2.Controls.Add(Me.TbxOUT_YEAR)
        Me.PanelControl2.Controls.Add(Me.LabelControl16)
        Me.PanelControl2.Controls.Add(Me.TbxBF_FUND)
        Me.PanelControl2.Controls.Add(Me.LabelControl17)
        Me.PanelControl2.Controls.Add(Me.LabelControl18)
        Me.PanelControl2.Controls.Add(Me.TbxBF_PLUS)
        Me.PanelControl2.Controls.Add(Me.LabelControl19)
        Me.PanelControl2.Controls.Add(Me.LabelControl20)
        Me.PanelControl2.Controls.Add(Me.TbxFUND_SUM)
        Me.PanelControl2.Controls.Add(Me.LabelControl21)
        Me.PanelControl2.Controls.Add(Me.LabelControl22)
        Me.PanelControl2.Controls.Add(Me.TbxPLUS_SUM)
        Me.PanelControl2.Controls.Add(Me.LabelControl23)
        Me.PanelControl2.Controls.Add(Me.LabelControl24)
        Me.PanelControl2.Controls.Add(Me.TbxFUND_INT)
        Me.PanelControl2.Controls.Add(Me.LabelControl25)
        Me.PanelControl2.Controls.Add(Me.LabelControl26)
        Me.PanelControl2.Controls.Add(Me.TbxPLUS_INT)
        Me.PanelControl2.Controls.Add(Me.LabelControl27)
        Me.PanelControl2.Location = New System.Drawing.Point(5, 98)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(750, 158)
        Me.PanelControl2.TabIndex = 1
        Me.LabelControl3.Location = New System.Drawing.Point(10, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl3.Text = "ข้อมูลกองทุน"
        Me.LabelControl4.Location = New System.Drawing.Point(10, 28)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl4.Text = "เลขที่สมาชิก"
        Me.TbxFUND_NO.EnterMoveNextControl = True
        Me.TbxFUND_NO.Location = New System.Drawing.Point(100, 26)
        Me.TbxFUND_NO.Name = "TbxFUND_NO"
        Me.TbxFUND_NO.Size = New System.Drawing.Size(110, 20)
        Me.TbxFUND_NO.TabIndex = 0
        Me.LabelControl8.Location = New System.Drawing.Point(230, 28)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl8.Text = "สถานะกองทุน"
        Me.TbxFUND_STATUS.EnterMoveNextControl = True
        Me.TbxFUND_STATUS.Location = New System.Drawing.Point(310, 26)
        Me.TbxFUND_STATUS.Name = "TbxFUND_STATUS"
        Me.TbxFUND_STATUS.Size = New System.Drawing.Size(50, 20)
        Me.TbxFUND_STATUS.TabIndex = 1
        Me.LabelControl9.Location = New System.Drawing.Point(380, 28)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl9.Text = "จำนวนเดือน"
        Me.TbxMONTH.Location = New System.Drawing.Point(450, 26)
        Me.TbxMONTH.Name = "TbxMONTH"
        Me.TbxMONTH.Properties.ReadOnly = True
        Me.TbxMONTH.Size = New System.Drawing.Size(40, 20)
        Me.TbxMONTH.TabIndex = 2
        Me.ChkCANCEL_FLAG.Location = New System.Drawing.Point(520, 27)
        Me.ChkCANCEL_FLAG.Name = "ChkCANCEL_FLAG"
        Me.ChkCANCEL_FLAG.Properties.Caption = "ยกเลิกแล้ว"
        Me.ChkCANCEL_FLAG.Properties.ReadOnly = True
        Me.ChkCANCEL_FLAG.Size = New System.Drawing.Size(78, 19)
        Me.ChkCANCEL_FLAG.TabIndex = 3
        Me.LabelControl10.Location = New System.Drawing.Point(10, 54)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(72, 16)
        Me.LabelControl10.Text = "วันที่เข้ากองทุน"
        Me.TbxFUND_DATE.Location = New System.Drawing.Point(100, 52)
        Me.TbxFUND_DATE.Name = "TbxFUND_DATE"
        Me.TbxFUND_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxFUND_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxFUND_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxFUND_DATE.Properties.ReadOnly = True
        Me.TbxFUND_DATE.Size = New System.Drawing.Size(80, 20)
        Me.TbxFUND_DATE.TabIndex = 4
        Me.LabelControl11.Location = New System.Drawing.Point(200, 54)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl11.Text = "วันครบ 5 ปี"
        Me.TbxFIVE_DATE.Location = New System.Drawing.Point(270, 52)
        Me.TbxFIVE_DATE.Name = "TbxFIVE_DATE"
        Me.TbxFIVE_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxFIVE_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxFIVE_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxFIVE_DATE.Properties.ReadOnly = True
        Me.TbxFIVE_DATE.Size = New System.Drawing.Size(80, 20)
        Me.TbxFIVE_DATE.TabIndex = 5
        Me.LabelControl12.Location = New System.Drawing.Point(354, 54)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl12.Text = "(วว/ดด/ปปปป)"
        Me.LabelControl13.Location = New System.Drawing.Point(460, 54)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(72, 16)
        Me.LabelControl13.Text = "ออกจากกองทุน"
        Me.LabelControl14.Location = New System.Drawing.Point(545, 54)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl14.Text = "เดือน"
        Me.TbxOUT_MONTH.Location = New System.Drawing.Point(580, 52)
        Me.TbxOUT_MONTH.Name = "TbxOUT_MONTH"
        Me.TbxOUT_MONTH.Properties.ReadOnly = True
        Me.TbxOUT_MONTH.Size = New System.Drawing.Size(30, 20)
        Me.TbxOUT_MONTH.TabIndex = 6
        Me.LabelControl15.Location = New System.Drawing.Point(620, 54)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(12, 16)
        Me.LabelControl15.Text = "ปี"
        Me.TbxOUT_YEAR.Location = New System.Drawing.Point(638, 52)
        Me.TbxOUT_YEAR.Name = "TbxOUT_YEAR"
        Me.TbxOUT_YEAR.Properties.ReadOnly = True
        Me.TbxOUT_YEAR.Size = New System.Drawing.Size(50, 20)
        Me.TbxOUT_YEAR.TabIndex = 7
        Me.LabelControl16.Location = New System.Drawing.Point(10, 80)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(96, 16)
        Me.LabelControl16.Text = "ยอดยกมา เงินสะสม"
        Me.TbxBF_FUND.Location = New System.Drawing.Point(140, 78)
        Me.TbxBF_FUND.Name = "TbxBF_FUND"
        Me.TbxBF_FUND.Properties.Mask.EditMask = "n2"
        Me.TbxBF_FUND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxBF_FUND.Properties.ReadOnly = True
        Me.TbxBF_FUND.Size = New System.Drawing.Size(100, 20)
        Me.TbxBF_FUND.TabIndex = 8
        Me.LabelControl17.Location = New System.Drawing.Point(244, 80)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl17.Text = "บาท"
        Me.LabelControl18.Location = New System.Drawing.Point(380, 80)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(96, 16)
        Me.LabelControl18.Text = "ยอดยกมา เงินสมทบ"
        Me.TbxBF_PLUS.Location = New System.Drawing.Point(510, 78)
        Me.TbxBF_PLUS.Name = "TbxBF_PLUS"
        Me.TbxBF_PLUS.Properties.Mask.EditMask = "n2"
        Me.TbxBF_PLUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxBF_PLUS.Properties.ReadOnly = True
        Me.TbxBF_PLUS.Size = New System.Drawing.Size(100, 20)
        Me.TbxBF_PLUS.TabIndex = 9
        Me.LabelControl19.Location = New System.Drawing.Point(614, 80)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl19.Text = "บาท"
        Me.LabelControl20.Location = New System.Drawing.Point(10, 106)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl20.Text = "เงินสะสมรวม"
        Me.TbxFUND_SUM.Location = New System.Drawing.Point(140, 104)
        Me.TbxFUND_SUM.Name = "TbxFUND_SUM"
        Me.TbxFUND_SUM.Properties.Mask.EditMask = "n2"
        Me.TbxFUND_SUM.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxFUND_SUM.Properties.ReadOnly = True
        Me.TbxFUND_SUM.Size = New System.Drawing.Size(100, 20)
        Me.TbxFUND_SUM.TabIndex = 10
        Me.LabelControl21.Location = New System.Drawing.Point(244, 106)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl21.Text = "บาท"
        Me.LabelControl22.Location = New System.Drawing.Point(380, 106)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl22.Text = "เงินสมทบรวม"
        Me.TbxPLUS_SUM.Location = New System.Drawing.Point(510, 104)
        Me.TbxPLUS_SUM.Name = "TbxPLUS_SUM"
        Me.TbxPLUS_SUM.Properties.Mask.EditMask = "n2"
        Me.TbxPLUS_SUM.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxPLUS_SUM.Properties.ReadOnly = True
        Me.TbxPLUS_SUM.Size = New System.Drawing.Size(100, 20)
        Me.TbxPLUS_SUM.TabIndex = 11
        Me.LabelControl23.Location = New System.Drawing.Point(614, 106)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl23.Text = "บาท"
        Me.LabelControl24.Location = New System.Drawing.Point(10, 132)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl24.Text = "ดอกผลเงินสะสม"
        Me.TbxFUND_INT.Location = New System.Drawing.Point(140, 130)
        Me.TbxFUND_INT.Name = "TbxFUND_INT"
        Me.TbxFUND_INT.Properties.Mask.EditMask = "n2"
        Me.TbxFUND_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxFUND_INT.Properties.ReadOnly = True
        Me.TbxFUND_INT.Size = New System.Drawing.Size(100, 20)
        Me.TbxFUND_INT.TabIndex = 12
        Me.LabelControl25.Location = New System.Drawing.Point(244, 132)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl25.Text = "บาท"
        Me.LabelControl26.Location = New System.Drawing.Point(380, 132)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl26.Text = "ดอกผลเงินสมทบ"
        Me.TbxPLUS_INT.Location = New System.Drawing.Point(510, 130)
        Me.TbxPLUS_INT.Name = "TbxPLUS_INT"
        Me.TbxPLUS_INT.Properties.Mask.EditMask = "n2"
        Me.TbxPLUS_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxPLUS_INT.Properties.ReadOnly = True
        Me.TbxPLUS_INT.Size = New System.Drawing.Size(100, 20)
        Me.TbxPLUS_INT.TabIndex = 13
        Me.LabelControl27.Location = New System.Drawing.Point(614, 132)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl27.Text = "บาท"
        '
        'PanelControl3
        '
        Me.PanelControl3.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl3.Controls.Add(Me.LabelControl28)
        Me.PanelControl3.Controls.Add(Me.LabelControl29)
        Me.PanelControl3.Controls.Add(Me.LabelControl30)
        Me.PanelControl3.Controls.Add(Me.TbxJAN_FUND)
        Me.PanelControl3.Controls.Add(Me.LabelControl31)
        Me.PanelControl3.Controls.Add(Me.TbxFEB_FUND)
        Me.PanelControl3.Controls.Add(Me.LabelControl32)
        Me.PanelControl3.Controls.Add(Me.TbxMAR_FUND)
        Me.PanelControl3.Controls.Add(Me.LabelControl33)
        Me.PanelControl3.Controls.Add(Me.TbxAPR_FUND)
        Me.PanelControl3.Controls.Add(Me.LabelControl34)
        Me.PanelControl3.Controls.Add(Me.TbxMAY_FUND)
        Me.PanelControl3.Controls.Add(Me.LabelControl35)
        Me.PanelControl3.Controls.Add(Me.TbxJUN_FUND)
        Me.PanelControl3.Controls.Add(Me.LabelControl36)
        Me.PanelControl3.Controls.Add(Me.TbxJUL_FUND)
        Me.PanelControl3.Controls.Add(Me.LabelControl37)
        Me.PanelControl3.Controls.Add(Me.TbxAUG_FUND)
        Me.PanelControl3.Controls.Add(Me.LabelControl38)
        Me.PanelControl3.Controls.Add(Me.TbxSEP_FUND)
        Me.PanelControl3.Controls.Add(Me.LabelControl39)
        Me.PanelControl3.Controls.Add(Me.TbxOCT_FUND)
        Me.PanelControl3.Controls.Add(Me.LabelControl40)
        Me.PanelControl3.Controls.Add(Me.TbxNOV_FUND)
        Me.PanelControl3.Controls.Add(Me.LabelControl41)
        Me.PanelControl3.Controls.Add(Me.TbxDEC_FUND)
        Me.PanelControl3.Controls.Add(Me.LabelControl42)
        Me.PanelControl3.Controls.Add(Me.TbxT_FUND)
        Me.PanelControl3.Controls.Add(Me.LabelControl43)
        Me.PanelControl3.Controls.Add(Me.LabelControl44)
        Me.PanelControl3.Controls.Add(Me.TbxJAN_PLUS)
        Me.PanelControl3.Controls.Add(Me.LabelControl45)
        Me.PanelControl3.Controls.Add(Me.TbxFEB_PLUS)
        Me.PanelControl3.Controls.Add(Me.LabelControl46)
        Me.PanelControl3.Controls.Add(Me.TbxMAR_PLUS)
        Me.PanelControl3.Controls.Add(Me.LabelControl47)
        Me.PanelControl3.Controls.Add(Me.TbxAPR_PLUS)
        Me.PanelControl3.Controls.Add(Me.LabelControl48)
        Me.PanelControl3.Controls.Add(Me.TbxMAY_PLUS)
        Me.PanelControl3.Controls.Add(Me.LabelControl49)
        Me.PanelControl3.Controls.Add(Me.TbxJUN_PLUS)
        Me.PanelControl3.Controls.Add(Me.LabelControl50)
        Me.PanelControl3.Controls.Add(Me.TbxJUL_PLUS)
        Me.PanelControl3.Controls.Add(Me.LabelControl51)
        Me.PanelControl3.Controls.Add(Me.TbxAUG_PLUS)
        Me.PanelControl3.Controls.Add(Me.LabelControl52)
        Me.PanelControl3.Controls.Add(Me.TbxSEP_PLUS)
        Me.PanelControl3.Controls.Add(Me.LabelControl53)
        Me.PanelControl3.Controls.Add(Me.TbxOCT_PLUS)
        Me.PanelControl3.Controls.Add(Me.LabelControl54)
        Me.PanelControl3.Controls.Add(Me.TbxNOV_PLUS)
        Me.PanelControl3.Controls.Add(Me.LabelControl55)
        Me.PanelControl3.Controls.Add(Me.TbxDEC_PLUS)
        Me.PanelControl3.Controls.Add(Me.LabelControl56)
        Me.PanelControl3.Controls.Add(Me.TbxT_PLUS)
        Me.PanelControl3.Controls.Add(Me.LabelControl57)
        Me.PanelControl3.Controls.Add(Me.LabelControl58)
        Me.PanelControl3.Controls.Add(Me.TbxJAN_FUND_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl59)
        Me.PanelControl3.Controls.Add(Me.TbxFEB_FUND_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl60)
        Me.PanelControl3.Controls.Add(Me.TbxMAR_FUND_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl61)
        Me.PanelControl3.Controls.Add(Me.TbxAPR_FUND_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl62)
        Me.PanelControl3.Controls.Add(Me.TbxMAY_FUND_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl63)
        Me.PanelControl3.Controls.Add(Me.TbxJUN_FUND_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl64)
        Me.PanelControl3.Controls.Add(Me.TbxJUL_FUND_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl65)
        Me.PanelControl3.Controls.Add(Me.TbxAUG_FUND_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl66)
        Me.PanelControl3.Controls.Add(Me.TbxSEP_FUND_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl67)
        Me.PanelControl3.Controls.Add(Me.TbxOCT_FUND_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl68)
        Me.PanelControl3.Controls.Add(Me.TbxNOV_FUND_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl69)
        Me.PanelControl3.Controls.Add(Me.TbxDEC_FUND_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl70)
        Me.PanelControl3.Controls.Add(Me.TbxT_FUND_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl71)
        Me.PanelControl3.Controls.Add(Me.LabelControl72)
        Me.PanelControl3.Controls.Add(Me.TbxJAN_PLUS_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl73)
        Me.PanelControl3.Controls.Add(Me.TbxFEB_PLUS_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl74)
        Me.PanelControl3.Controls.Add(Me.TbxMAR_PLUS_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl75)
        Me.PanelControl3.Controls.Add(Me.TbxAPR_PLUS_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl76)
        Me.PanelControl3.Controls.Add(Me.TbxMAY_PLUS_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl77)
        Me.PanelControl3.Controls.Add(Me.TbxJUN_PLUS_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl78)
        Me.PanelControl3.Controls.Add(Me.TbxJUL_PLUS_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl79)
        Me.PanelControl3.Controls.Add(Me.TbxAUG_PLUS_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl80)
        Me.PanelControl3.Controls.Add(Me.TbxSEP_PLUS_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl81)
        Me.PanelControl3.Controls.Add(Me.TbxOCT_PLUS_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl82)
        Me.PanelControl3.Controls.Add(Me.TbxNOV_PLUS_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl83)
        Me.PanelControl3.Controls.Add(Me.TbxDEC_PLUS_INT)
        Me.PanelControl3.Controls.Add(Me.LabelControl84)
        Me.PanelControl3.Controls.Add(Me.TbxT_PLUS_INT)
        Me.PanelControl3.Location = New System.Drawing.Point(5, 262)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(750, 364)
        Me.PanelControl3.TabIndex = 2
        Me.LabelControl28.Location = New System.Drawing.Point(10, 6)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(102, 16)
        Me.LabelControl28.Text = "ยอดรายเดือน (บาท)"
        Me.LabelControl29.Location = New System.Drawing.Point(55, 28)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl29.Text = "เงินสะสม"
        Me.LabelControl30.Location = New System.Drawing.Point(10, 50)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl30.Text = "ม.ค."
        Me.TbxJAN_FUND.EnterMoveNextControl = True
        Me.TbxJAN_FUND.Location = New System.Drawing.Point(55, 48)
        Me.TbxJAN_FUND.Name = "TbxJAN_FUND"
        Me.TbxJAN_FUND.Properties.Mask.EditMask = "n2"
        Me.TbxJAN_FUND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJAN_FUND.Size = New System.Drawing.Size(120, 20)
        Me.TbxJAN_FUND.TabIndex = 0
        Me.LabelControl31.Location = New System.Drawing.Point(10, 74)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl31.Text = "ก.พ."
        Me.TbxFEB_FUND.EnterMoveNextControl = True
        Me.TbxFEB_FUND.Location = New System.Drawing.Point(55, 72)
        Me.TbxFEB_FUND.Name = "TbxFEB_FUND"
        Me.TbxFEB_FUND.Properties.Mask.EditMask = "n2"
        Me.TbxFEB_FUND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxFEB_FUND.Size = New System.Drawing.Size(120, 20)
        Me.TbxFEB_FUND.TabIndex = 1
        Me.LabelControl32.Location = New System.Drawing.Point(10, 98)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl32.Text = "มี.ค."
        Me.TbxMAR_FUND.EnterMoveNextControl = True
        Me.TbxMAR_FUND.Location = New System.Drawing.Point(55, 96)
        Me.TbxMAR_FUND.Name = "TbxMAR_FUND"
        Me.TbxMAR_FUND.Properties.Mask.EditMask = "n2"
        Me.TbxMAR_FUND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMAR_FUND.Size = New System.Drawing.Size(120, 20)
        Me.TbxMAR_FUND.TabIndex = 2
        Me.LabelControl33.Location = New System.Drawing.Point(10, 122)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl33.Text = "เม.ย."
        Me.TbxAPR_FUND.EnterMoveNextControl = True
        Me.TbxAPR_FUND.Location = New System.Drawing.Point(55, 120)
        Me.TbxAPR_FUND.Name = "TbxAPR_FUND"
        Me.TbxAPR_FUND.Properties.Mask.EditMask = "n2"
        Me.TbxAPR_FUND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxAPR_FUND.Size = New System.Drawing.Size(120, 20)
        Me.TbxAPR_FUND.TabIndex = 3
        Me.LabelControl34.Location = New System.Drawing.Point(10, 146)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl34.Text = "พ.ค."
        Me.TbxMAY_FUND.EnterMoveNextControl = True
        Me.TbxMAY_FUND.Location = New System.Drawing.Point(55, 144)
        Me.TbxMAY_FUND.Name = "TbxMAY_FUND"
        Me.TbxMAY_FUND.Properties.Mask.EditMask = "n2"
        Me.TbxMAY_FUND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMAY_FUND.Size = New System.Drawing.Size(120, 20)
        Me.TbxMAY_FUND.TabIndex = 4
        Me.LabelControl35.Location = New System.Drawing.Point(10, 170)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl35.Text = "มิ.ย."
        Me.TbxJUN_FUND.EnterMoveNextControl = True
        Me.TbxJUN_FUND.Location = New System.Drawing.Point(55, 168)
        Me.TbxJUN_FUND.Name = "TbxJUN_FUND"
        Me.TbxJUN_FUND.Properties.Mask.EditMask = "n2"
        Me.TbxJUN_FUND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJUN_FUND.Size = New System.Drawing.Size(120, 20)
        Me.TbxJUN_FUND.TabIndex = 5
        Me.LabelControl36.Location = New System.Drawing.Point(10, 194)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl36.Text = "ก.ค."
        Me.TbxJUL_FUND.EnterMoveNextControl = True
        Me.TbxJUL_FUND.Location = New System.Drawing.Point(55, 192)
        Me.TbxJUL_FUND.Name = "TbxJUL_FUND"
        Me.TbxJUL_FUND.Properties.Mask.EditMask = "n2"
        Me.TbxJUL_FUND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJUL_FUND.Size = New System.Drawing.Size(120, 20)
        Me.TbxJUL_FUND.TabIndex = 6
        Me.LabelControl37.Location = New System.Drawing.Point(10, 218)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl37.Text = "ส.ค."
        Me.TbxAUG_FUND.EnterMoveNextControl = True
        Me.TbxAUG_FUND.Location = New System.Drawing.Point(55, 216)
        Me.TbxAUG_FUND.Name = "TbxAUG_FUND"
        Me.TbxAUG_FUND.Properties.Mask.EditMask = "n2"
        Me.TbxAUG_FUND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxAUG_FUND.Size = New System.Drawing.Size(120, 20)
        Me.TbxAUG_FUND.TabIndex = 7
        Me.LabelControl38.Location = New System.Drawing.Point(10, 242)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl38.Text = "ก.ย."
        Me.TbxSEP_FUND.EnterMoveNextControl = True
        Me.TbxSEP_FUND.Location = New System.Drawing.Point(55, 240)
        Me.TbxSEP_FUND.Name = "TbxSEP_FUND"
        Me.TbxSEP_FUND.Properties.Mask.EditMask = "n2"
        Me.TbxSEP_FUND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxSEP_FUND.Size = New System.Drawing.Size(120, 20)
        Me.TbxSEP_FUND.TabIndex = 8
        Me.LabelControl39.Location = New System.Drawing.Point(10, 266)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl39.Text = "ต.ค."
        Me.TbxOCT_FUND.EnterMoveNextControl = True
        Me.TbxOCT_FUND.Location = New System.Drawing.Point(55, 264)
        Me.TbxOCT_FUND.Name = "TbxOCT_FUND"
        Me.TbxOCT_FUND.Properties.Mask.EditMask = "n2"
        Me.TbxOCT_FUND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxOCT_FUND.Size = New System.Drawing.Size(120, 20)
        Me.TbxOCT_FUND.TabIndex = 9
        Me.LabelControl40.Location = New System.Drawing.Point(10, 290)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl40.Text = "พ.ย."
        Me.TbxNOV_FUND.EnterMoveNextControl = True
        Me.TbxNOV_FUND.Location = New System.Drawing.Point(55, 288)
        Me.TbxNOV_FUND.Name = "TbxNOV_FUND"
        Me.TbxNOV_FUND.Properties.Mask.EditMask = "n2"
        Me.TbxNOV_FUND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNOV_FUND.Size = New System.Drawing.Size(120, 20)
        Me.TbxNOV_FUND.TabIndex = 10
        Me.LabelControl41.Location = New System.Drawing.Point(10, 314)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl41.Text = "ธ.ค."
        Me.TbxDEC_FUND.EnterMoveNextControl = True
        Me.TbxDEC_FUND.Location = New System.Drawing.Point(55, 312)
        Me.TbxDEC_FUND.Name = "TbxDEC_FUND"
        Me.TbxDEC_FUND.Properties.Mask.EditMask = "n2"
        Me.TbxDEC_FUND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxDEC_FUND.Size = New System.Drawing.Size(120, 20)
        Me.TbxDEC_FUND.TabIndex = 11
        Me.LabelControl42.Location = New System.Drawing.Point(10, 338)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl42.Text = "รวม"
        Me.TbxT_FUND.Location = New System.Drawing.Point(55, 336)
        Me.TbxT_FUND.Name = "TbxT_FUND"
        Me.TbxT_FUND.Properties.Mask.EditMask = "n2"
        Me.TbxT_FUND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxT_FUND.Properties.ReadOnly = True
        Me.TbxT_FUND.Size = New System.Drawing.Size(120, 20)
        Me.TbxT_FUND.TabIndex = 12
        Me.LabelControl43.Location = New System.Drawing.Point(238, 28)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl43.Text = "เงินสมทบ"
        Me.LabelControl44.Location = New System.Drawing.Point(193, 50)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl44.Text = "ม.ค."
        Me.TbxJAN_PLUS.EnterMoveNextControl = True
        Me.TbxJAN_PLUS.Location = New System.Drawing.Point(238, 48)
        Me.TbxJAN_PLUS.Name = "TbxJAN_PLUS"
        Me.TbxJAN_PLUS.Properties.Mask.EditMask = "n2"
        Me.TbxJAN_PLUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJAN_PLUS.Size = New System.Drawing.Size(120, 20)
        Me.TbxJAN_PLUS.TabIndex = 13
        Me.LabelControl45.Location = New System.Drawing.Point(193, 74)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl45.Text = "ก.พ."
        Me.TbxFEB_PLUS.EnterMoveNextControl = True
        Me.TbxFEB_PLUS.Location = New System.Drawing.Point(238, 72)
        Me.TbxFEB_PLUS.Name = "TbxFEB_PLUS"
        Me.TbxFEB_PLUS.Properties.Mask.EditMask = "n2"
        Me.TbxFEB_PLUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxFEB_PLUS.Size = New System.Drawing.Size(120, 20)
        Me.TbxFEB_PLUS.TabIndex = 14
        Me.LabelControl46.Location = New System.Drawing.Point(193, 98)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl46.Text = "มี.ค."
        Me.TbxMAR_PLUS.EnterMoveNextControl = True
        Me.TbxMAR_PLUS.Location = New System.Drawing.Point(238, 96)
        Me.TbxMAR_PLUS.Name = "TbxMAR_PLUS"
        Me.TbxMAR_PLUS.Properties.Mask.EditMask = "n2"
        Me.TbxMAR_PLUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMAR_PLUS.Size = New System.Drawing.Size(120, 20)
        Me.TbxMAR_PLUS.TabIndex = 15
        Me.LabelControl47.Location = New System.Drawing.Point(193, 122)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl47.Text = "เม.ย."
        Me.TbxAPR_PLUS.EnterMoveNextControl = True
        Me.TbxAPR_PLUS.Location = New System.Drawing.Point(238, 120)
        Me.TbxAPR_PLUS.Name = "TbxAPR_PLUS"
        Me.TbxAPR_PLUS.Properties.Mask.EditMask = "n2"
        Me.TbxAPR_PLUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxAPR_PLUS.Size = New System.Drawing.Size(120, 20)
        Me.TbxAPR_PLUS.TabIndex = 16
        Me.LabelControl48.Location = New System.Drawing.Point(193, 146)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl48.Text = "พ.ค."
        Me.TbxMAY_PLUS.EnterMoveNextControl = True
        Me.TbxMAY_PLUS.Location = New System.Drawing.Point(238, 144)
        Me.TbxMAY_PLUS.Name = "TbxMAY_PLUS"
        Me.TbxMAY_PLUS.Properties.Mask.EditMask = "n2"
        Me.TbxMAY_PLUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMAY_PLUS.Size = New System.Drawing.Size(120, 20)
        Me.TbxMAY_PLUS.TabIndex = 17
        Me.LabelControl49.Location = New System.Drawing.Point(193, 170)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl49.Text = "มิ.ย."
        Me.TbxJUN_PLUS.EnterMoveNextControl = True
        Me.TbxJUN_PLUS.Location = New System.Drawing.Point(238, 168)
        Me.TbxJUN_PLUS.Name = "TbxJUN_PLUS"
        Me.TbxJUN_PLUS.Properties.Mask.EditMask = "n2"
        Me.TbxJUN_PLUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJUN_PLUS.Size = New System.Drawing.Size(120, 20)
        Me.TbxJUN_PLUS.TabIndex = 18
        Me.LabelControl50.Location = New System.Drawing.Point(193, 194)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl50.Text = "ก.ค."
        Me.TbxJUL_PLUS.EnterMoveNextControl = True
        Me.TbxJUL_PLUS.Location = New System.Drawing.Point(238, 192)
        Me.TbxJUL_PLUS.Name = "TbxJUL_PLUS"
        Me.TbxJUL_PLUS.Properties.Mask.EditMask = "n2"
        Me.TbxJUL_PLUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJUL_PLUS.Size = New System.Drawing.Size(120, 20)
        Me.TbxJUL_PLUS.TabIndex = 19
        Me.LabelControl51.Location = New System.Drawing.Point(193, 218)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl51.Text = "ส.ค."
        Me.TbxAUG_PLUS.EnterMoveNextControl = True
        Me.TbxAUG_PLUS.Location = New System.Drawing.Point(238, 216)
        Me.TbxAUG_PLUS.Name = "TbxAUG_PLUS"
        Me.TbxAUG_PLUS.Properties.Mask.EditMask = "n2"
        Me.TbxAUG_PLUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxAUG_PLUS.Size = New System.Drawing.Size(120, 20)
        Me.TbxAUG_PLUS.TabIndex = 20
        Me.LabelControl52.Location = New System.Drawing.Point(193, 242)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl52.Text = "ก.ย."
        Me.TbxSEP_PLUS.EnterMoveNextControl = True
        Me.TbxSEP_PLUS.Location = New System.Drawing.Point(238, 240)
        Me.TbxSEP_PLUS.Name = "TbxSEP_PLUS"
        Me.TbxSEP_PLUS.Properties.Mask.EditMask = "n2"
        Me.TbxSEP_PLUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxSEP_PLUS.Size = New System.Drawing.Size(120, 20)
        Me.TbxSEP_PLUS.TabIndex = 21
        Me.LabelControl53.Location = New System.Drawing.Point(193, 266)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl53.Text = "ต.ค."
        Me.TbxOCT_PLUS.EnterMoveNextControl = True
        Me.TbxOCT_PLUS.Location = New System.Drawing.Point(238, 264)
        Me.TbxOCT_PLUS.Name = "TbxOCT_PLUS"
        Me.TbxOCT_PLUS.Properties.Mask.EditMask = "n2"
        Me.TbxOCT_PLUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxOCT_PLUS.Size = New System.Drawing.Size(120, 20)
        Me.TbxOCT_PLUS.TabIndex = 22
        Me.LabelControl54.Location = New System.Drawing.Point(193, 290)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl54.Text = "พ.ย."
        Me.TbxNOV_PLUS.EnterMoveNextControl = True
        Me.TbxNOV_PLUS.Location = New System.Drawing.Point(238, 288)
        Me.TbxNOV_PLUS.Name = "TbxNOV_PLUS"
        Me.TbxNOV_PLUS.Properties.Mask.EditMask = "n2"
        Me.TbxNOV_PLUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNOV_PLUS.Size = New System.Drawing.Size(120, 20)
        Me.TbxNOV_PLUS.TabIndex = 23
        Me.LabelControl55.Location = New System.Drawing.Point(193, 314)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl55.Text = "ธ.ค."
        Me.TbxDEC_PLUS.EnterMoveNextControl = True
        Me.TbxDEC_PLUS.Location = New System.Drawing.Point(238, 312)
        Me.TbxDEC_PLUS.Name = "TbxDEC_PLUS"
        Me.TbxDEC_PLUS.Properties.Mask.EditMask = "n2"
        Me.TbxDEC_PLUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxDEC_PLUS.Size = New System.Drawing.Size(120, 20)
        Me.TbxDEC_PLUS.TabIndex = 24
        Me.LabelControl56.Location = New System.Drawing.Point(193, 338)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl56.Text = "รวม"
        Me.TbxT_PLUS.Location = New System.Drawing.Point(238, 336)
        Me.TbxT_PLUS.Name = "TbxT_PLUS"
        Me.TbxT_PLUS.Properties.Mask.EditMask = "n2"
        Me.TbxT_PLUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxT_PLUS.Properties.ReadOnly = True
        Me.TbxT_PLUS.Size = New System.Drawing.Size(120, 20)
        Me.TbxT_PLUS.TabIndex = 25
        Me.LabelControl57.Location = New System.Drawing.Point(421, 28)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl57.Text = "ดอกผลเงินสะสม"
        Me.LabelControl58.Location = New System.Drawing.Point(376, 50)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl58.Text = "ม.ค."
        Me.TbxJAN_FUND_INT.EnterMoveNextControl = True
        Me.TbxJAN_FUND_INT.Location = New System.Drawing.Point(421, 48)
        Me.TbxJAN_FUND_INT.Name = "TbxJAN_FUND_INT"
        Me.TbxJAN_FUND_INT.Properties.Mask.EditMask = "n2"
        Me.TbxJAN_FUND_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJAN_FUND_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxJAN_FUND_INT.TabIndex = 26
        Me.LabelControl59.Location = New System.Drawing.Point(376, 74)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl59.Text = "ก.พ."
        Me.TbxFEB_FUND_INT.EnterMoveNextControl = True
        Me.TbxFEB_FUND_INT.Location = New System.Drawing.Point(421, 72)
        Me.TbxFEB_FUND_INT.Name = "TbxFEB_FUND_INT"
        Me.TbxFEB_FUND_INT.Properties.Mask.EditMask = "n2"
        Me.TbxFEB_FUND_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxFEB_FUND_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxFEB_FUND_INT.TabIndex = 27
        Me.LabelControl60.Location = New System.Drawing.Point(376, 98)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl60.Text = "มี.ค."
        Me.TbxMAR_FUND_INT.EnterMoveNextControl = True
        Me.TbxMAR_FUND_INT.Location = New System.Drawing.Point(421, 96)
        Me.TbxMAR_FUND_INT.Name = "TbxMAR_FUND_INT"
        Me.TbxMAR_FUND_INT.Properties.Mask.EditMask = "n2"
        Me.TbxMAR_FUND_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMAR_FUND_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxMAR_FUND_INT.TabIndex = 28
        Me.LabelControl61.Location = New System.Drawing.Point(376, 122)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl61.Text = "เม.ย."
        Me.TbxAPR_FUND_INT.EnterMoveNextControl = True
        Me.TbxAPR_FUND_INT.Location = New System.Drawing.Point(421, 120)
        Me.TbxAPR_FUND_INT.Name = "TbxAPR_FUND_INT"
        Me.TbxAPR_FUND_INT.Properties.Mask.EditMask = "n2"
        Me.TbxAPR_FUND_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxAPR_FUND_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxAPR_FUND_INT.TabIndex = 29
        Me.LabelControl62.Location = New System.Drawing.Point(376, 146)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl62.Text = "พ.ค."
        Me.TbxMAY_FUND_INT.EnterMoveNextControl = True
        Me.TbxMAY_FUND_INT.Location = New System.Drawing.Point(421, 144)
        Me.TbxMAY_FUND_INT.Name = "TbxMAY_FUND_INT"
        Me.TbxMAY_FUND_INT.Properties.Mask.EditMask = "n2"
        Me.TbxMAY_FUND_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMAY_FUND_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxMAY_FUND_INT.TabIndex = 30
        Me.LabelControl63.Location = New System.Drawing.Point(376, 170)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl63.Text = "มิ.ย."
        Me.TbxJUN_FUND_INT.EnterMoveNextControl = True
        Me.TbxJUN_FUND_INT.Location = New System.Drawing.Point(421, 168)
        Me.TbxJUN_FUND_INT.Name = "TbxJUN_FUND_INT"
        Me.TbxJUN_FUND_INT.Properties.Mask.EditMask = "n2"
        Me.TbxJUN_FUND_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJUN_FUND_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxJUN_FUND_INT.TabIndex = 31
        Me.LabelControl64.Location = New System.Drawing.Point(376, 194)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl64.Text = "ก.ค."
        Me.TbxJUL_FUND_INT.EnterMoveNextControl = True
        Me.TbxJUL_FUND_INT.Location = New System.Drawing.Point(421, 192)
        Me.TbxJUL_FUND_INT.Name = "TbxJUL_FUND_INT"
        Me.TbxJUL_FUND_INT.Properties.Mask.EditMask = "n2"
        Me.TbxJUL_FUND_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJUL_FUND_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxJUL_FUND_INT.TabIndex = 32
        Me.LabelControl65.Location = New System.Drawing.Point(376, 218)
        Me.LabelControl65.Name = "LabelControl65"
        Me.LabelControl65.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl65.Text = "ส.ค."
        Me.TbxAUG_FUND_INT.EnterMoveNextControl = True
        Me.TbxAUG_FUND_INT.Location = New System.Drawing.Point(421, 216)
        Me.TbxAUG_FUND_INT.Name = "TbxAUG_FUND_INT"
        Me.TbxAUG_FUND_INT.Properties.Mask.EditMask = "n2"
        Me.TbxAUG_FUND_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxAUG_FUND_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxAUG_FUND_INT.TabIndex = 33
        Me.LabelControl66.Location = New System.Drawing.Point(376, 242)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl66.Text = "ก.ย."
        Me.TbxSEP_FUND_INT.EnterMoveNextControl = True
        Me.TbxSEP_FUND_INT.Location = New System.Drawing.Point(421, 240)
        Me.TbxSEP_FUND_INT.Name = "TbxSEP_FUND_INT"
        Me.TbxSEP_FUND_INT.Properties.Mask.EditMask = "n2"
        Me.TbxSEP_FUND_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxSEP_FUND_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxSEP_FUND_INT.TabIndex = 34
        Me.LabelControl67.Location = New System.Drawing.Point(376, 266)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl67.Text = "ต.ค."
        Me.TbxOCT_FUND_INT.EnterMoveNextControl = True
        Me.TbxOCT_FUND_INT.Location = New System.Drawing.Point(421, 264)
        Me.TbxOCT_FUND_INT.Name = "TbxOCT_FUND_INT"
        Me.TbxOCT_FUND_INT.Properties.Mask.EditMask = "n2"
        Me.TbxOCT_FUND_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxOCT_FUND_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxOCT_FUND_INT.TabIndex = 35
        Me.LabelControl68.Location = New System.Drawing.Point(376, 290)
        Me.LabelControl68.Name = "LabelControl68"
        Me.LabelControl68.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl68.Text = "พ.ย."
        Me.TbxNOV_FUND_INT.EnterMoveNextControl = True
        Me.TbxNOV_FUND_INT.Location = New System.Drawing.Point(421, 288)
        Me.TbxNOV_FUND_INT.Name = "TbxNOV_FUND_INT"
        Me.TbxNOV_FUND_INT.Properties.Mask.EditMask = "n2"
        Me.TbxNOV_FUND_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNOV_FUND_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxNOV_FUND_INT.TabIndex = 36
        Me.LabelControl69.Location = New System.Drawing.Point(376, 314)
        Me.LabelControl69.Name = "LabelControl69"
        Me.LabelControl69.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl69.Text = "ธ.ค."
        Me.TbxDEC_FUND_INT.EnterMoveNextControl = True
        Me.TbxDEC_FUND_INT.Location = New System.Drawing.Point(421, 312)
        Me.TbxDEC_FUND_INT.Name = "TbxDEC_FUND_INT"
        Me.TbxDEC_FUND_INT.Properties.Mask.EditMask = "n2"
        Me.TbxDEC_FUND_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxDEC_FUND_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxDEC_FUND_INT.TabIndex = 37
        Me.LabelControl70.Location = New System.Drawing.Point(376, 338)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl70.Text = "รวม"
        Me.TbxT_FUND_INT.Location = New System.Drawing.Point(421, 336)
        Me.TbxT_FUND_INT.Name = "TbxT_FUND_INT"
        Me.TbxT_FUND_INT.Properties.Mask.EditMask = "n2"
        Me.TbxT_FUND_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxT_FUND_INT.Properties.ReadOnly = True
        Me.TbxT_FUND_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxT_FUND_INT.TabIndex = 38
        Me.LabelControl71.Location = New System.Drawing.Point(604, 28)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl71.Text = "ดอกผลเงินสมทบ"
        Me.LabelControl72.Location = New System.Drawing.Point(559, 50)
        Me.LabelControl72.Name = "LabelControl72"
        Me.LabelControl72.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl72.Text = "ม.ค."
        Me.TbxJAN_PLUS_INT.EnterMoveNextControl = True
        Me.TbxJAN_PLUS_INT.Location = New System.Drawing.Point(604, 48)
        Me.TbxJAN_PLUS_INT.Name = "TbxJAN_PLUS_INT"
        Me.TbxJAN_PLUS_INT.Properties.Mask.EditMask = "n2"
        Me.TbxJAN_PLUS_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJAN_PLUS_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxJAN_PLUS_INT.TabIndex = 39
        Me.LabelControl73.Location = New System.Drawing.Point(559, 74)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl73.Text = "ก.พ."
        Me.TbxFEB_PLUS_INT.EnterMoveNextControl = True
        Me.TbxFEB_PLUS_INT.Location = New System.Drawing.Point(604, 72)
        Me.TbxFEB_PLUS_INT.Name = "TbxFEB_PLUS_INT"
        Me.TbxFEB_PLUS_INT.Properties.Mask.EditMask = "n2"
        Me.TbxFEB_PLUS_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxFEB_PLUS_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxFEB_PLUS_INT.TabIndex = 40
        Me.LabelControl74.Location = New System.Drawing.Point(559, 98)
        Me.LabelControl74.Name = "LabelControl74"
        Me.LabelControl74.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl74.Text = "มี.ค."
        Me.TbxMAR_PLUS_INT.EnterMoveNextControl = True
        Me.TbxMAR_PLUS_INT.Location = New System.Drawing.Point(604, 96)
        Me.TbxMAR_PLUS_INT.Name = "TbxMAR_PLUS_INT"
        Me.TbxMAR_PLUS_INT.Properties.Mask.EditMask = "n2"
        Me.TbxMAR_PLUS_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMAR_PLUS_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxMAR_PLUS_INT.TabIndex = 41
        Me.LabelControl75.Location = New System.Drawing.Point(559, 122)
        Me.LabelControl75.Name = "LabelControl75"
        Me.LabelControl75.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl75.Text = "เม.ย."
        Me.TbxAPR_PLUS_INT.EnterMoveNextControl = True
        Me.TbxAPR_PLUS_INT.Location = New System.Drawing.Point(604, 120)
        Me.TbxAPR_PLUS_INT.Name = "TbxAPR_PLUS_INT"
        Me.TbxAPR_PLUS_INT.Properties.Mask.EditMask = "n2"
        Me.TbxAPR_PLUS_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxAPR_PLUS_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxAPR_PLUS_INT.TabIndex = 42
        Me.LabelControl76.Location = New System.Drawing.Point(559, 146)
        Me.LabelControl76.Name = "LabelControl76"
        Me.LabelControl76.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl76.Text = "พ.ค."
        Me.TbxMAY_PLUS_INT.EnterMoveNextControl = True
        Me.TbxMAY_PLUS_INT.Location = New System.Drawing.Point(604, 144)
        Me.TbxMAY_PLUS_INT.Name = "TbxMAY_PLUS_INT"
        Me.TbxMAY_PLUS_INT.Properties.Mask.EditMask = "n2"
        Me.TbxMAY_PLUS_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMAY_PLUS_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxMAY_PLUS_INT.TabIndex = 43
        Me.LabelControl77.Location = New System.Drawing.Point(559, 170)
        Me.LabelControl77.Name = "LabelControl77"
        Me.LabelControl77.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl77.Text = "มิ.ย."
        Me.TbxJUN_PLUS_INT.EnterMoveNextControl = True
        Me.TbxJUN_PLUS_INT.Location = New System.Drawing.Point(604, 168)
        Me.TbxJUN_PLUS_INT.Name = "TbxJUN_PLUS_INT"
        Me.TbxJUN_PLUS_INT.Properties.Mask.EditMask = "n2"
        Me.TbxJUN_PLUS_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJUN_PLUS_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxJUN_PLUS_INT.TabIndex = 44
        Me.LabelControl78.Location = New System.Drawing.Point(559, 194)
        Me.LabelControl78.Name = "LabelControl78"
        Me.LabelControl78.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl78.Text = "ก.ค."
        Me.TbxJUL_PLUS_INT.EnterMoveNextControl = True
        Me.TbxJUL_PLUS_INT.Location = New System.Drawing.Point(604, 192)
        Me.TbxJUL_PLUS_INT.Name = "TbxJUL_PLUS_INT"
        Me.TbxJUL_PLUS_INT.Properties.Mask.EditMask = "n2"
        Me.TbxJUL_PLUS_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJUL_PLUS_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxJUL_PLUS_INT.TabIndex = 45
        Me.LabelControl79.Location = New System.Drawing.Point(559, 218)
        Me.LabelControl79.Name = "LabelControl79"
        Me.LabelControl79.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl79.Text = "ส.ค."
        Me.TbxAUG_PLUS_INT.EnterMoveNextControl = True
        Me.TbxAUG_PLUS_INT.Location = New System.Drawing.Point(604, 216)
        Me.TbxAUG_PLUS_INT.Name = "TbxAUG_PLUS_INT"
        Me.TbxAUG_PLUS_INT.Properties.Mask.EditMask = "n2"
        Me.TbxAUG_PLUS_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxAUG_PLUS_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxAUG_PLUS_INT.TabIndex = 46
        Me.LabelControl80.Location = New System.Drawing.Point(559, 242)
        Me.LabelControl80.Name = "LabelControl80"
        Me.LabelControl80.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl80.Text = "ก.ย."
        Me.TbxSEP_PLUS_INT.EnterMoveNextControl = True
        Me.TbxSEP_PLUS_INT.Location = New System.Drawing.Point(604, 240)
        Me.TbxSEP_PLUS_INT.Name = "TbxSEP_PLUS_INT"
        Me.TbxSEP_PLUS_INT.Properties.Mask.EditMask = "n2"
        Me.TbxSEP_PLUS_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxSEP_PLUS_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxSEP_PLUS_INT.TabIndex = 47
        Me.LabelControl81.Location = New System.Drawing.Point(559, 266)
        Me.LabelControl81.Name = "LabelControl81"
        Me.LabelControl81.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl81.Text = "ต.ค."
        Me.TbxOCT_PLUS_INT.EnterMoveNextControl = True
        Me.TbxOCT_PLUS_INT.Location = New System.Drawing.Point(604, 264)
        Me.TbxOCT_PLUS_INT.Name = "TbxOCT_PLUS_INT"
        Me.TbxOCT_PLUS_INT.Properties.Mask.EditMask = "n2"
        Me.TbxOCT_PLUS_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxOCT_PLUS_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxOCT_PLUS_INT.TabIndex = 48
        Me.LabelControl82.Location = New System.Drawing.Point(559, 290)
        Me.LabelControl82.Name = "LabelControl82"
        Me.LabelControl82.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl82.Text = "พ.ย."
        Me.TbxNOV_PLUS_INT.EnterMoveNextControl = True
        Me.TbxNOV_PLUS_INT.Location = New System.Drawing.Point(604, 288)
        Me.TbxNOV_PLUS_INT.Name = "TbxNOV_PLUS_INT"
        Me.TbxNOV_PLUS_INT.Properties.Mask.EditMask = "n2"
        Me.TbxNOV_PLUS_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNOV_PLUS_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxNOV_PLUS_INT.TabIndex = 49
        Me.LabelControl83.Location = New System.Drawing.Point(559, 314)
        Me.LabelControl83.Name = "LabelControl83"
        Me.LabelControl83.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl83.Text = "ธ.ค."
        Me.TbxDEC_PLUS_INT.EnterMoveNextControl = True
        Me.TbxDEC_PLUS_INT.Location = New System.Drawing.Point(604, 312)
        Me.TbxDEC_PLUS_INT.Name = "TbxDEC_PLUS_INT"
        Me.TbxDEC_PLUS_INT.Properties.Mask.EditMask = "n2"
        Me.TbxDEC_PLUS_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxDEC_PLUS_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxDEC_PLUS_INT.TabIndex = 50
        Me.LabelControl84.Location = New System.Drawing.Point(559, 338)
        Me.LabelControl84.Name = "LabelControl84"
        Me.LabelControl84.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl84.Text = "รวม"
        Me.TbxT_PLUS_INT.Location = New System.Drawing.Point(604, 336)
        Me.TbxT_PLUS_INT.Name = "TbxT_PLUS_INT"
        Me.TbxT_PLUS_INT.Properties.Mask.EditMask = "n2"
        Me.TbxT_PLUS_INT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxT_PLUS_INT.Properties.ReadOnly = True
        Me.TbxT_PLUS_INT.Size = New System.Drawing.Size(120, 20)
        Me.TbxT_PLUS_INT.TabIndex = 51
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl5.Location = New System.Drawing.Point(5, 630)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(442, 41)
        Me.PanelControl5.TabIndex = 3
        Me.LabelControl5.Location = New System.Drawing.Point(14, 12)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(72, 16)
        Me.LabelControl5.Text = "แก้ไขล่าสุดโดย"
        Me.TbxUpdateUser.Location = New System.Drawing.Point(103, 10)
        Me.TbxUpdateUser.Name = "TbxUpdateUser"
        Me.TbxUpdateUser.Properties.ReadOnly = True
        Me.TbxUpdateUser.Size = New System.Drawing.Size(101, 20)
        Me.TbxUpdateUser.TabIndex = 0
        Me.LabelControl6.Location = New System.Drawing.Point(213, 12)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl6.Text = "วันที่ เวลา"
        Me.TbxUpdateTime.Location = New System.Drawing.Point(270, 10)
        Me.TbxUpdateTime.Name = "TbxUpdateTime"
        Me.TbxUpdateTime.Properties.ReadOnly = True
        Me.TbxUpdateTime.Size = New System.Drawing.Size(160, 20)
        Me.TbxUpdateTime.TabIndex = 1
        Me.BtnSave.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BtnSave.Location = New System.Drawing.Point(647, 630)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(108, 41)
        Me.BtnSave.TabIndex = 4
        Me.BtnSave.Text = "SAVE"
        Me.BtnClear.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Location = New System.Drawing.Point(555, 630)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(86, 41)
        Me.BtnClear.TabIndex = 5
        Me.BtnClear.Text = "CLEAR"
        Me.BtnDelete.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BtnDelete.Location = New System.Drawing.Point(463, 630)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(86, 41)
        Me.BtnDelete.TabIndex = 6
        Me.BtnDelete.Text = "DELETE"
        Me.BtnDelete.Visible = False
        '
        'PRD03
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 676)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PRD03"
        Me.Text = "PRD03"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.TbxFUND_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFUND_STATUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMONTH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCANCEL_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFUND_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFIVE_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOUT_MONTH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOUT_YEAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBF_FUND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBF_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFUND_SUM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPLUS_SUM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFUND_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPLUS_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.TbxJAN_FUND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFEB_FUND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAR_FUND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxAPR_FUND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAY_FUND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJUN_FUND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJUL_FUND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxAUG_FUND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSEP_FUND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOCT_FUND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNOV_FUND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDEC_FUND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxT_FUND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJAN_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFEB_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAR_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxAPR_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAY_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJUN_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJUL_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxAUG_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSEP_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOCT_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNOV_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDEC_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxT_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJAN_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFEB_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAR_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxAPR_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAY_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJUN_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJUL_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxAUG_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSEP_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOCT_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNOV_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDEC_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxT_FUND_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJAN_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFEB_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAR_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxAPR_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAY_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJUN_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJUL_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxAUG_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSEP_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOCT_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNOV_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDEC_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxT_PLUS_INT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

' Declares part of a DevExpress XtraForm: Friend WithEvents fields for its radio buttons, panels,
' editors, labels and buttons, two Boolean flags, a user record field, and the constructor. The
' constructor builds the controls through InitializeComponent and then connects bar's
' CustomDisplayText event to ModKt.Bar_CustomDisplayText, so that handler can change the text bar
' shows. Because the class is Partial, these members join the other declarations of frm약수가출력 to
' form one type.
Imports pelnodexModels
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class frm약수가출력
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents means any method with a Handles clause on one of these fields is attached
    ''' automatically when the field is assigned, and moves to the new control if the field is
    ''' reassigned. Friend lets other code in the same assembly reach the controls.
    ''' </summary>
    Friend WithEvents optYakGuk As System.Windows.Forms.RadioButton
    Friend WithEvents optKibon2 As System.Windows.Forms.RadioButton
    Friend WithEvents optKibon1 As System.Windows.Forms.RadioButton
    Friend WithEvents optImbu As System.Windows.Forms.RadioButton
    Friend WithEvents optAnjun As System.Windows.Forms.RadioButton
    Friend WithEvents optAge As System.Windows.Forms.RadioButton
    Friend WithEvents optDur As System.Windows.Forms.RadioButton
    Friend WithEvents optH As System.Windows.Forms.RadioButton
    Friend WithEvents optSungbun As System.Windows.Forms.RadioButton
    Friend WithEvents optBigub As System.Windows.Forms.RadioButton
    Friend WithEvents optCompany As System.Windows.Forms.RadioButton
    Friend WithEvents optChYmd As System.Windows.Forms.RadioButton
    Friend WithEvents optYakga As System.Windows.Forms.RadioButton
    Friend WithEvents optBr As System.Windows.Forms.RadioButton
    Friend WithEvents optYcode As System.Windows.Forms.RadioButton
    Friend WithEvents optHcode As System.Windows.Forms.RadioButton
    Friend WithEvents optMyung As System.Windows.Forms.RadioButton
    Friend WithEvents optCode As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The DevExpress panels, editors, labels and buttons below follow the same WithEvents and
    ''' Friend rules as the radio buttons above.
    ''' </summary>
    Friend WithEvents pnlSearch As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbWi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbWi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtiEymd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtiSymd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents pnlAge As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtEage As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbEage As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtSage As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbSage As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbJungji As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents pnlSEcmb As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbEnd As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbStart As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents pnlChYmd As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlSEtxt As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtStart As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEnd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbBogu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBigub As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmdEnd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdStart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbYak As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbWon As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents rbYsRep As System.Windows.Forms.RadioButton
    Friend WithEvents YsRepListControl1 As YsRepListControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlSELb As DevExpress.Utils.Layout.StackPanel

    ''' <summary>
    ''' Both flags start as False for each new form instance, because field initializers run before
    ''' the rest of the constructor body.
    ''' </summary>
    Dim SearchCancel As Boolean = False
    Dim FormLoadCheck As Boolean = False

    ''' <summary>
    ''' Has no initializer, so it keeps the default value of userRecord until code in the assembly
    ''' assigns it. That default is Nothing for a class or zeroed fields for a structure.
    ''' </summary>
    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord

    Public Sub New()
        InitializeComponent()

        ' This must run after InitializeComponent so that bar already refers to a control;
        ' AddHandler on a bar that is still Nothing throws a NullReferenceException. The handler
        ' is attached once per form instance.
        AddHandler bar.CustomDisplayText, AddressOf ModKt.Bar_CustomDisplayText
    End Sub
End Class

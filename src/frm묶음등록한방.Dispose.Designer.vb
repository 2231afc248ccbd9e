Imports pelnodexCalculateStructure.Models
Imports pelnodexControls.extensions
Imports DevComponents.DotNetBar
Imports AutoItX3Lib
Imports ConvenientLib
Imports FarPoint.Win.Spread
Imports DevExpress.XtraEditors.Repository
Imports GrapeCity.Spreadsheet
Imports GrapeCity.Win.PluginInputMan
Imports DevExpress.XtraEditors
Imports System.Xml.Serialization
Imports MySql.Data
Imports DevExpress.Utils.Layout

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm묶음등록한방
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements pelnodexModCommon.OrderLink.IOrderLink

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when this runs from a finalizer, and other managed objects must
            ' not be touched then. So the container is released only on an explicit Dispose.
            ' components stays Nothing when no designer component needed a container, which is why
            ' it is checked before use.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' MyBase.Dispose sits in Finally so the base form still releases its window handle and
            ' child controls even if disposing the component container throws. Moving it into the
            ' Try block would skip it on that exception.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요한 개체입니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents groupTree As System.Windows.Forms.TreeView
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbMgroup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbLgroup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents dtiJungji As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents ExpandableSplitter2 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents sprMd As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprMd_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents MuSheet As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprMu_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents cmbMmyung As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtMmyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtSubMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnSearchGubun As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkChongtoFix As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents mcJinList As userMcJinList
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SearchButton1 As SearchButton
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel

    ''' <summary>
    ''' Neither flag is initialised here, so both start False until other code sets them.
    ''' </summary>
    Private FormLoadChk As Boolean

    ''' <summary>
    ''' Declared Friend rather than Private, so any code in the same assembly can read or replace it
    ''' directly. Until assigned, it holds the default value of its type.
    ''' </summary>
    Friend UserRecord As pelnodexVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' Friend like UserRecord, and it starts at 0 until assigned.
    ''' </summary>
    Friend LogAuto As Integer

End Class

' Declares the controls and per-record state of an edit form: save, print, delete and back
' buttons, doctor and ICD code pickers with their result labels, injury place radio buttons, and
' fields holding dates, times, flags and dialog references. Option Explicit On requires every
' variable to be declared before use, so a mistyped name fails at compile time instead of quietly
' becoming an implicit Object.
Option Explicit On
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEdit
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events with a Handles
    ''' clause, and Friend exposes the controls to other code in the same assembly.
    ''' </summary>
    Friend WithEvents btnPrintIssues As System.Windows.Forms.Button
    Friend WithEvents btnSaveDecision As System.Windows.Forms.Button
    Friend WithEvents btnSaveTemporary As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel28 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents lblForensicMedicineName As System.Windows.Forms.Label
    Friend WithEvents txtDoctorName As System.Windows.Forms.TextBox
    Friend WithEvents btnDoctor As System.Windows.Forms.Button
    Friend WithEvents btnIcdCode1 As System.Windows.Forms.Button
    Friend WithEvents btnIcdCode3 As System.Windows.Forms.Button
    Friend WithEvents btnIcdCode2 As System.Windows.Forms.Button
    Friend WithEvents btnIcdCommon As System.Windows.Forms.Button
    Friend WithEvents lblIcdSupplementaryCode As System.Windows.Forms.Label
    Friend WithEvents lblIcdActivityCode As System.Windows.Forms.Label
    Friend WithEvents lblIcdPlaceCode As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblIcdCode3 As System.Windows.Forms.Label
    Friend WithEvents lblIcdCode2 As System.Windows.Forms.Label
    Friend WithEvents lblIcdCode1 As System.Windows.Forms.Label
    Friend WithEvents btnSaveAndSend As System.Windows.Forms.Button
    Friend WithEvents btnNewAppraisalNo1 As System.Windows.Forms.Button
    Friend WithEvents btnDeleteData As System.Windows.Forms.Button
    ''' <summary>
    ''' The four injury place radio buttons are numbered 01 to 04; they behave as one mutually
    ''' exclusive group only if they share the same parent container.
    ''' </summary>
    Friend WithEvents rdoInjuryPlaceType02 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoInjuryPlaceType01 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoInjuryPlaceType04 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoInjuryPlaceType03 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' These are the Japanese morning and afternoon labels; as Const values they are fixed at
    ''' compile time and cannot be changed at run time.
    ''' </summary>
    Private Const cstrTimeAM As String = "午前"
    Private Const cstrTimePM As String = "午後"
    ''' <summary>
    ''' Birth, death and mother's birth dates are held as String while the matching times are Date,
    ''' so joining a date with its time needs a type conversion.
    ''' </summary>
    Private mstrPersonBirthDate As String
    Private mdtmPersonBirthTime As Date
    Private mstrDeadDate As String
    Private mdtmDeadTime As Date
    Private mstrDeadOpeDate As String
    Private mdtmInjuryDate As Date
    Private mdtmInjuryTime As Date
    Private mstrMotherBirthDate As String
    Private mdtmDiagnosisDate As Date
    Private mdtmPrintDate As Date
    ''' <summary>
    ''' Both flags start as False until code sets them.
    ''' </summary>
    Private mblnRead As Boolean
    Private mblnNewDataFlg As Boolean
    ''' <summary>
    ''' Only the print dialog is typed as frmProcessDialog; the other two references are typed as
    ''' Form, so reaching their own members needs a cast.
    ''' </summary>
    Private mobjProcessDialogForPrint As frmProcessDialog
    Private mobjProcessDialog As Form
    Private mobjTopForm As Form

    'データセットXML
    Private mstrInputDataXml As String

End Class

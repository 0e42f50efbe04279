Option Strict Off
Option Explicit On

Partial Public Class dsCorpseDiagnosisSet
    Inherits Global.System.Data.DataSet
    
    Private tabledtCorpseDiagnosisTable As dtCorpseDiagnosisTableDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        MyBase.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property dtCorpseDiagnosisTable() As dtCorpseDiagnosisTableDataTable
        Get
            Return Me.tabledtCorpseDiagnosisTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsCorpseDiagnosisSet = CType(MyBase.Clone,dsCorpseDiagnosisSet)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.tabledtCorpseDiagnosisTable = CType(MyBase.Tables("dtCorpseDiagnosisTable"),dtCorpseDiagnosisTableDataTable)
        If (Not (Me.tabledtCorpseDiagnosisTable) Is Nothing) Then
            Me.tabledtCorpseDiagnosisTable.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsCorpseDiagnosisSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsCorpseDiagnosisSet.xsd"
        Me.EnforceConstraints = true
        Me.tabledtCorpseDiagnosisTable = New dtCorpseDiagnosisTableDataTable()
        MyBase.Tables.Add(Me.tabledtCorpseDiagnosisTable)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dtCorpseDiagnosisTableRowChangeEventHandler(ByVal sender As Object, ByVal e As dtCorpseDiagnosisTableRowChangeEvent)
    
    Partial Public Class dtCorpseDiagnosisTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtCorpseDiagnosisTableRow)
        
        Private columnperson_name As Global.System.Data.DataColumn
        
        Private columnperson_sex As Global.System.Data.DataColumn
        
        Private columnperson_birth_datekbn As Global.System.Data.DataColumn
        
        Private columnperson_birth_date_y As Global.System.Data.DataColumn
        
        Private columnperson_birth_date_m As Global.System.Data.DataColumn
        
        Private columnperson_birth_date_d As Global.System.Data.DataColumn
        
        Private columnperson_birth_timekbn As Global.System.Data.DataColumn
        
        Private columnperson_birth_time_h As Global.System.Data.DataColumn
        
        Private columnperson_birth_time_m As Global.System.Data.DataColumn
        
        Private columndead_datekbn As Global.System.Data.DataColumn
        
        Private columndead_date_y As Global.System.Data.DataColumn
        
        Private columndead_date_m As Global.System.Data.DataColumn
        
        Private columndead_date_d As Global.System.Data.DataColumn
        
        Private columndead_timekbn As Global.System.Data.DataColumn
        
        Private columndead_time_h As Global.System.Data.DataColumn
        
        Private columndead_time_m As Global.System.Data.DataColumn
        
        Private columndead_date_detail As Global.System.Data.DataColumn
        
        Private columndead_place_type As Global.System.Data.DataColumn
        
        Private columndead_place_detail As Global.System.Data.DataColumn
        
        Private columndead_place_facility As Global.System.Data.DataColumn
        
        Private columndead_cause1 As Global.System.Data.DataColumn
        
        Private columndead_cause2 As Global.System.Data.DataColumn
        
        Private columndead_cause3 As Global.System.Data.DataColumn
        
        Private columndead_cause4 As Global.System.Data.DataColumn
        
        Private columndead_cause5 As Global.System.Data.DataColumn
        
        Private columndead_term1 As Global.System.Data.DataColumn
        
        Private columndead_term2 As Global.System.Data.DataColumn
        
        Private columndead_term3 As Global.System.Data.DataColumn
        
        Private columndead_term4 As Global.System.Data.DataColumn
        
        Private columndead_term5 As Global.System.Data.DataColumn
        
        Private columndead_ope_flg As Global.System.Data.DataColumn
        
        Private columndead_ope_detail As Global.System.Data.DataColumn
        
        Private columndead_ope_datekbn As Global.System.Data.DataColumn
        
        Private columndead_ope_date_y As Global.System.Data.DataColumn
        
        Private columndead_ope_date_m As Global.System.Data.DataColumn
        
        Private columndead_ope_date_d As Global.System.Data.DataColumn
        
        Private columndead_autopsy_flg As Global.System.Data.DataColumn
        
        Private columndead_autopsy_detail As Global.System.Data.DataColumn
        
        Private columndead_cause_type As Global.System.Data.DataColumn
        
        Private columninjury_datekbn As Global.System.Data.DataColumn
        
        Private columninjury_date_y As Global.System.Data.DataColumn
        
        Private columninjury_date_m As Global.System.Data.DataColumn
        
        Private columninjury_date_d As Global.System.Data.DataColumn
        
        Private columninjury_timekbn As Global.System.Data.DataColumn
        
        Private columninjury_time_h As Global.System.Data.DataColumn
        
        Private columninjury_time_m As Global.System.Data.DataColumn
        
        Private columninjury_date_detail As Global.System.Data.DataColumn
        
        Private columninjury_place_type01 As Global.System.Data.DataColumn
        
        Private columninjury_place_type02 As Global.System.Data.DataColumn
        
        Private columninjury_place_type03 As Global.System.Data.DataColumn
        
        Private columninjury_place_type04 As Global.System.Data.DataColumn
        
        Private columninjury_place_type05 As Global.System.Data.DataColumn
        
        Private columninjury_place_type_detail As Global.System.Data.DataColumn
        
        Private columninjury_place_address1 As Global.System.Data.DataColumn
        
        Private columninjury_place_pref As Global.System.Data.DataColumn
        
        Private columninjury_place_address2 As Global.System.Data.DataColumn
        
        Private columninjury_place_city As Global.System.Data.DataColumn
        
        Private columninjury_place_address3 As Global.System.Data.DataColumn
        
        Private columninjury_place_district As Global.System.Data.DataColumn
        
        Private columninjury_ope_detail As Global.System.Data.DataColumn
        
        Private columnfetus_weight As Global.System.Data.DataColumn
        
        Private columnfetus_type As Global.System.Data.DataColumn
        
        Private columnfetus_count1 As Global.System.Data.DataColumn
        
        Private columnfetus_count2 As Global.System.Data.DataColumn
        
        Private columnpregnancy_week As Global.System.Data.DataColumn
        
        Private columnpregnancy_state_type As Global.System.Data.DataColumn
        
        Private columnpregnancy_state_detail As Global.System.Data.DataColumn
        
        Private columnmother_birth_datekbn As Global.System.Data.DataColumn
        
        Private columnmother_birth_date_y As Global.System.Data.DataColumn
        
        Private columnmother_birth_date_m As Global.System.Data.DataColumn
        
        Private columnmother_birth_date_d As Global.System.Data.DataColumn
        
        Private columnbirth_fetus_count As Global.System.Data.DataColumn
        
        Private columndead_fetsu_count As Global.System.Data.DataColumn
        
        Private columnsupplementary As Global.System.Data.DataColumn
        
        Private columndiagnosis_date_y As Global.System.Data.DataColumn
        
        Private columndiagnosis_date_m As Global.System.Data.DataColumn
        
        Private columndiagnosis_date_d As Global.System.Data.DataColumn
        
        Private columnprint_date_y As Global.System.Data.DataColumn
        
        Private columnprint_date_m As Global.System.Data.DataColumn
        
        Private columnprint_date_d As Global.System.Data.DataColumn
        
        Private columndoctor_address1 As Global.System.Data.DataColumn
        
        Private columndoctor_address2 As Global.System.Data.DataColumn
        
        Private columndoctor_name As Global.System.Data.DataColumn
        
        Private columnjudge_age_detail As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtCorpseDiagnosisTable"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property person_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperson_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property person_sexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperson_sex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property person_birth_datekbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperson_birth_datekbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property person_birth_date_yColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperson_birth_date_y
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property person_birth_date_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperson_birth_date_m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property person_birth_date_dColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperson_birth_date_d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property person_birth_timekbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperson_birth_timekbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property person_birth_time_hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperson_birth_time_h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property person_birth_time_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperson_birth_time_m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_datekbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_datekbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_date_yColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_date_y
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_date_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_date_m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_date_dColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_date_d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_timekbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_timekbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_time_hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_time_h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_time_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_time_m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_date_detailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_date_detail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_place_typeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_place_type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_place_detailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_place_detail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_place_facilityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_place_facility
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_cause1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_cause1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_cause2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_cause2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_cause3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_cause3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_cause4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_cause4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_cause5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_cause5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_term1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_term1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_term2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_term2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_term3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_term3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_term4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_term4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_term5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_term5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_ope_flgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_ope_flg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_ope_detailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_ope_detail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_ope_datekbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_ope_datekbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_ope_date_yColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_ope_date_y
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_ope_date_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_ope_date_m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_ope_date_dColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_ope_date_d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_autopsy_flgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_autopsy_flg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_autopsy_detailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_autopsy_detail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_cause_typeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_cause_type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_datekbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_datekbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_date_yColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_date_y
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_date_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_date_m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_date_dColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_date_d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_timekbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_timekbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_time_hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_time_h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_time_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_time_m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_date_detailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_date_detail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_place_type01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_place_type01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_place_type02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_place_type02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_place_type03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_place_type03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_place_type04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_place_type04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_place_type05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_place_type05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_place_type_detailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_place_type_detail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_place_address1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_place_address1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_place_prefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_place_pref
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_place_address2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_place_address2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_place_cityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_place_city
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_place_address3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_place_address3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_place_districtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_place_district
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property injury_ope_detailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninjury_ope_detail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fetus_weightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfetus_weight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fetus_typeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfetus_type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fetus_count1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfetus_count1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fetus_count2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfetus_count2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pregnancy_weekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpregnancy_week
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pregnancy_state_typeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpregnancy_state_type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pregnancy_state_detailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpregnancy_state_detail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mother_birth_datekbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmother_birth_datekbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mother_birth_date_yColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmother_birth_date_y
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mother_birth_date_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmother_birth_date_m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mother_birth_date_dColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmother_birth_date_d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property birth_fetus_countColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbirth_fetus_count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dead_fetsu_countColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndead_fetsu_count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property supplementaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsupplementary
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property diagnosis_date_yColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndiagnosis_date_y
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property diagnosis_date_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndiagnosis_date_m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property diagnosis_date_dColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndiagnosis_date_d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property print_date_yColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprint_date_y
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property print_date_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprint_date_m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property print_date_dColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprint_date_d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property doctor_address1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndoctor_address1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property doctor_address2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndoctor_address2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property doctor_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndoctor_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property judge_age_detailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjudge_age_detail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As dtCorpseDiagnosisTableRow
            Get
                Return CType(Me.Rows(index),dtCorpseDiagnosisTableRow)
            End Get
        End Property
        
        Public Event dtCorpseDiagnosisTableRowChanging As dtCorpseDiagnosisTableRowChangeEventHandler
        
        Public Event dtCorpseDiagnosisTableRowChanged As dtCorpseDiagnosisTableRowChangeEventHandler
        
        Public Event dtCorpseDiagnosisTableRowDeleting As dtCorpseDiagnosisTableRowChangeEventHandler
        
        Public Event dtCorpseDiagnosisTableRowDeleted As dtCorpseDiagnosisTableRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AdddtCorpseDiagnosisTableRow(ByVal row As dtCorpseDiagnosisTableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtCorpseDiagnosisTableDataTable = CType(MyBase.Clone,dtCorpseDiagnosisTableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtCorpseDiagnosisTableDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnperson_name = MyBase.Columns("person_name")
            Me.columnperson_sex = MyBase.Columns("person_sex")
            Me.columnperson_birth_datekbn = MyBase.Columns("person_birth_datekbn")
            Me.columnperson_birth_date_y = MyBase.Columns("person_birth_date_y")
            Me.columnperson_birth_date_m = MyBase.Columns("person_birth_date_m")
            Me.columnperson_birth_date_d = MyBase.Columns("person_birth_date_d")
            Me.columnperson_birth_timekbn = MyBase.Columns("person_birth_timekbn")
            Me.columnperson_birth_time_h = MyBase.Columns("person_birth_time_h")
            Me.columnperson_birth_time_m = MyBase.Columns("person_birth_time_m")
            Me.columndead_datekbn = MyBase.Columns("dead_datekbn")
            Me.columndead_date_y = MyBase.Columns("dead_date_y")
            Me.columndead_date_m = MyBase.Columns("dead_date_m")
            Me.columndead_date_d = MyBase.Columns("dead_date_d")
            Me.columndead_timekbn = MyBase.Columns("dead_timekbn")
            Me.columndead_time_h = MyBase.Columns("dead_time_h")
            Me.columndead_time_m = MyBase.Columns("dead_time_m")
            Me.columndead_date_detail = MyBase.Columns("dead_date_detail")
            Me.columndead_place_type = MyBase.Columns("dead_place_type")
            Me.columndead_place_detail = MyBase.Columns("dead_place_detail")
            Me.columndead_place_facility = MyBase.Columns("dead_place_facility")
            Me.columndead_cause1 = MyBase.Columns("dead_cause1")
            Me.columndead_cause2 = MyBase.Columns("dead_cause2")
            Me.columndead_cause3 = MyBase.Columns("dead_cause3")
            Me.columndead_cause4 = MyBase.Columns("dead_cause4")
            Me.columndead_cause5 = MyBase.Columns("dead_cause5")
            Me.columndead_term1 = MyBase.Columns("dead_term1")
            Me.columndead_term2 = MyBase.Columns("dead_term2")
            Me.columndead_term3 = MyBase.Columns("dead_term3")
            Me.columndead_term4 = MyBase.Columns("dead_term4")
            Me.columndead_term5 = MyBase.Columns("dead_term5")
            Me.columndead_ope_flg = MyBase.Columns("dead_ope_flg")
            Me.columndead_ope_detail = MyBase.Columns("dead_ope_detail")
            Me.columndead_ope_datekbn = MyBase.Columns("dead_ope_datekbn")
            Me.columndead_ope_date_y = MyBase.Columns("dead_ope_date_y")
            Me.columndead_ope_date_m = MyBase.Columns("dead_ope_date_m")
            Me.columndead_ope_date_d = MyBase.Columns("dead_ope_date_d")
            Me.columndead_autopsy_flg = MyBase.Columns("dead_autopsy_flg")
            Me.columndead_autopsy_detail = MyBase.Columns("dead_autopsy_detail")
            Me.columndead_cause_type = MyBase.Columns("dead_cause_type")
            Me.columninjury_datekbn = MyBase.Columns("injury_datekbn")
            Me.columninjury_date_y = MyBase.Columns("injury_date_y")
            Me.columninjury_date_m = MyBase.Columns("injury_date_m")
            Me.columninjury_date_d = MyBase.Columns("injury_date_d")
            Me.columninjury_timekbn = MyBase.Columns("injury_timekbn")
            Me.columninjury_time_h = MyBase.Columns("injury_time_h")
            Me.columninjury_time_m = MyBase.Columns("injury_time_m")
            Me.columninjury_date_detail = MyBase.Columns("injury_date_detail")
            Me.columninjury_place_type01 = MyBase.Columns("injury_place_type01")
            Me.columninjury_place_type02 = MyBase.Columns("injury_place_type02")
            Me.columninjury_place_type03 = MyBase.Columns("injury_place_type03")
            Me.columninjury_place_type04 = MyBase.Columns("injury_place_type04")
            Me.columninjury_place_type05 = MyBase.Columns("injury_place_type05")
            Me.columninjury_place_type_detail = MyBase.Columns("injury_place_type_detail")
            Me.columninjury_place_address1 = MyBase.Columns("injury_place_address1")
            Me.columninjury_place_pref = MyBase.Columns("injury_place_pref")
            Me.columninjury_place_address2 = MyBase.Columns("injury_place_address2")
            Me.columninjury_place_city = MyBase.Columns("injury_place_city")
            Me.columninjury_place_address3 = MyBase.Columns("injury_place_address3")
            Me.columninjury_place_district = MyBase.Columns("injury_place_district")
            Me.columninjury_ope_detail = MyBase.Columns("injury_ope_detail")
            Me.columnfetus_weight = MyBase.Columns("fetus_weight")
            Me.columnfetus_type = MyBase.Columns("fetus_type")
            Me.columnfetus_count1 = MyBase.Columns("fetus_count1")
            Me.columnfetus_count2 = MyBase.Columns("fetus_count2")
            Me.columnpregnancy_week = MyBase.Columns("pregnancy_week")
            Me.columnpregnancy_state_type = MyBase.Columns("pregnancy_state_type")
            Me.columnpregnancy_state_detail = MyBase.Columns("pregnancy_state_detail")
            Me.columnmother_birth_datekbn = MyBase.Columns("mother_birth_datekbn")
            Me.columnmother_birth_date_y = MyBase.Columns("mother_birth_date_y")
            Me.columnmother_birth_date_m = MyBase.Columns("mother_birth_date_m")
            Me.columnmother_birth_date_d = MyBase.Columns("mother_birth_date_d")
            Me.columnbirth_fetus_count = MyBase.Columns("birth_fetus_count")
            Me.columndead_fetsu_count = MyBase.Columns("dead_fetsu_count")
            Me.columnsupplementary = MyBase.Columns("supplementary")
            Me.columndiagnosis_date_y = MyBase.Columns("diagnosis_date_y")
            Me.columndiagnosis_date_m = MyBase.Columns("diagnosis_date_m")
            Me.columndiagnosis_date_d = MyBase.Columns("diagnosis_date_d")
            Me.columnprint_date_y = MyBase.Columns("print_date_y")
            Me.columnprint_date_m = MyBase.Columns("print_date_m")
            Me.columnprint_date_d = MyBase.Columns("print_date_d")
            Me.columndoctor_address1 = MyBase.Columns("doctor_address1")
            Me.columndoctor_address2 = MyBase.Columns("doctor_address2")
            Me.columndoctor_name = MyBase.Columns("doctor_name")
            Me.columnjudge_age_detail = MyBase.Columns("judge_age_detail")
        End Sub
        
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnperson_name = New Global.System.Data.DataColumn("person_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperson_name)
            Me.columnperson_sex = New Global.System.Data.DataColumn("person_sex", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperson_sex)
            Me.columnperson_birth_datekbn = New Global.System.Data.DataColumn("person_birth_datekbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperson_birth_datekbn)
            Me.columnperson_birth_date_y = New Global.System.Data.DataColumn("person_birth_date_y", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperson_birth_date_y)
            Me.columnperson_birth_date_m = New Global.System.Data.DataColumn("person_birth_date_m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperson_birth_date_m)
            Me.columnperson_birth_date_d = New Global.System.Data.DataColumn("person_birth_date_d", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperson_birth_date_d)
            Me.columnperson_birth_timekbn = New Global.System.Data.DataColumn("person_birth_timekbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperson_birth_timekbn)
            Me.columnperson_birth_time_h = New Global.System.Data.DataColumn("person_birth_time_h", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperson_birth_time_h)
            Me.columnperson_birth_time_m = New Global.System.Data.DataColumn("person_birth_time_m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperson_birth_time_m)
            Me.columndead_datekbn = New Global.System.Data.DataColumn("dead_datekbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_datekbn)
            Me.columndead_date_y = New Global.System.Data.DataColumn("dead_date_y", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_date_y)
            Me.columndead_date_m = New Global.System.Data.DataColumn("dead_date_m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_date_m)
            Me.columndead_date_d = New Global.System.Data.DataColumn("dead_date_d", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_date_d)
            Me.columndead_timekbn = New Global.System.Data.DataColumn("dead_timekbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_timekbn)
            Me.columndead_time_h = New Global.System.Data.DataColumn("dead_time_h", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_time_h)
            Me.columndead_time_m = New Global.System.Data.DataColumn("dead_time_m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_time_m)
            Me.columndead_date_detail = New Global.System.Data.DataColumn("dead_date_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_date_detail)
            Me.columndead_place_type = New Global.System.Data.DataColumn("dead_place_type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_place_type)
            Me.columndead_place_detail = New Global.System.Data.DataColumn("dead_place_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_place_detail)
            Me.columndead_place_facility = New Global.System.Data.DataColumn("dead_place_facility", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_place_facility)
            Me.columndead_cause1 = New Global.System.Data.DataColumn("dead_cause1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_cause1)
            Me.columndead_cause2 = New Global.System.Data.DataColumn("dead_cause2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_cause2)
            Me.columndead_cause3 = New Global.System.Data.DataColumn("dead_cause3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_cause3)
            Me.columndead_cause4 = New Global.System.Data.DataColumn("dead_cause4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_cause4)
            Me.columndead_cause5 = New Global.System.Data.DataColumn("dead_cause5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_cause5)
            Me.columndead_term1 = New Global.System.Data.DataColumn("dead_term1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_term1)
            Me.columndead_term2 = New Global.System.Data.DataColumn("dead_term2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_term2)
            Me.columndead_term3 = New Global.System.Data.DataColumn("dead_term3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_term3)
            Me.columndead_term4 = New Global.System.Data.DataColumn("dead_term4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_term4)
            Me.columndead_term5 = New Global.System.Data.DataColumn("dead_term5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_term5)
            Me.columndead_ope_flg = New Global.System.Data.DataColumn("dead_ope_flg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_ope_flg)
            Me.columndead_ope_detail = New Global.System.Data.DataColumn("dead_ope_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_ope_detail)
            Me.columndead_ope_datekbn = New Global.System.Data.DataColumn("dead_ope_datekbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_ope_datekbn)
            Me.columndead_ope_date_y = New Global.System.Data.DataColumn("dead_ope_date_y", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_ope_date_y)
            Me.columndead_ope_date_m = New Global.System.Data.DataColumn("dead_ope_date_m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_ope_date_m)
            Me.columndead_ope_date_d = New Global.System.Data.DataColumn("dead_ope_date_d", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_ope_date_d)
            Me.columndead_autopsy_flg = New Global.System.Data.DataColumn("dead_autopsy_flg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_autopsy_flg)
            Me.columndead_autopsy_detail = New Global.System.Data.DataColumn("dead_autopsy_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_autopsy_detail)
            Me.columndead_cause_type = New Global.System.Data.DataColumn("dead_cause_type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_cause_type)
            Me.columninjury_datekbn = New Global.System.Data.DataColumn("injury_datekbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_datekbn)
            Me.columninjury_date_y = New Global.System.Data.DataColumn("injury_date_y", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_date_y)
            Me.columninjury_date_m = New Global.System.Data.DataColumn("injury_date_m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_date_m)
            Me.columninjury_date_d = New Global.System.Data.DataColumn("injury_date_d", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_date_d)
            Me.columninjury_timekbn = New Global.System.Data.DataColumn("injury_timekbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_timekbn)
            Me.columninjury_time_h = New Global.System.Data.DataColumn("injury_time_h", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_time_h)
            Me.columninjury_time_m = New Global.System.Data.DataColumn("injury_time_m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_time_m)
            Me.columninjury_date_detail = New Global.System.Data.DataColumn("injury_date_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_date_detail)
            Me.columninjury_place_type01 = New Global.System.Data.DataColumn("injury_place_type01", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_place_type01)
            Me.columninjury_place_type02 = New Global.System.Data.DataColumn("injury_place_type02", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_place_type02)
            Me.columninjury_place_type03 = New Global.System.Data.DataColumn("injury_place_type03", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_place_type03)
            Me.columninjury_place_type04 = New Global.System.Data.DataColumn("injury_place_type04", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_place_type04)
            Me.columninjury_place_type05 = New Global.System.Data.DataColumn("injury_place_type05", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_place_type05)
            Me.columninjury_place_type_detail = New Global.System.Data.DataColumn("injury_place_type_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_place_type_detail)
            Me.columninjury_place_address1 = New Global.System.Data.DataColumn("injury_place_address1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_place_address1)
            Me.columninjury_place_pref = New Global.System.Data.DataColumn("injury_place_pref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_place_pref)
            Me.columninjury_place_address2 = New Global.System.Data.DataColumn("injury_place_address2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_place_address2)
            Me.columninjury_place_city = New Global.System.Data.DataColumn("injury_place_city", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_place_city)
            Me.columninjury_place_address3 = New Global.System.Data.DataColumn("injury_place_address3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_place_address3)
            Me.columninjury_place_district = New Global.System.Data.DataColumn("injury_place_district", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_place_district)
            Me.columninjury_ope_detail = New Global.System.Data.DataColumn("injury_ope_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninjury_ope_detail)
            Me.columnfetus_weight = New Global.System.Data.DataColumn("fetus_weight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfetus_weight)
            Me.columnfetus_type = New Global.System.Data.DataColumn("fetus_type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfetus_type)
            Me.columnfetus_count1 = New Global.System.Data.DataColumn("fetus_count1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfetus_count1)
            Me.columnfetus_count2 = New Global.System.Data.DataColumn("fetus_count2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfetus_count2)
            Me.columnpregnancy_week = New Global.System.Data.DataColumn("pregnancy_week", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpregnancy_week)
            Me.columnpregnancy_state_type = New Global.System.Data.DataColumn("pregnancy_state_type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpregnancy_state_type)
            Me.columnpregnancy_state_detail = New Global.System.Data.DataColumn("pregnancy_state_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpregnancy_state_detail)
            Me.columnmother_birth_datekbn = New Global.System.Data.DataColumn("mother_birth_datekbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmother_birth_datekbn)
            Me.columnmother_birth_date_y = New Global.System.Data.DataColumn("mother_birth_date_y", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmother_birth_date_y)
            Me.columnmother_birth_date_m = New Global.System.Data.DataColumn("mother_birth_date_m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmother_birth_date_m)
            Me.columnmother_birth_date_d = New Global.System.Data.DataColumn("mother_birth_date_d", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmother_birth_date_d)
            Me.columnbirth_fetus_count = New Global.System.Data.DataColumn("birth_fetus_count", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbirth_fetus_count)
            Me.columndead_fetsu_count = New Global.System.Data.DataColumn("dead_fetsu_count", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndead_fetsu_count)
            Me.columnsupplementary = New Global.System.Data.DataColumn("supplementary", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsupplementary)
            Me.columndiagnosis_date_y = New Global.System.Data.DataColumn("diagnosis_date_y", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndiagnosis_date_y)
            Me.columndiagnosis_date_m = New Global.System.Data.DataColumn("diagnosis_date_m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndiagnosis_date_m)
            Me.columndiagnosis_date_d = New Global.System.Data.DataColumn("diagnosis_date_d", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndiagnosis_date_d)
            Me.columnprint_date_y = New Global.System.Data.DataColumn("print_date_y", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprint_date_y)
            Me.columnprint_date_m = New Global.System.Data.DataColumn("print_date_m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprint_date_m)
            Me.columnprint_date_d = New Global.System.Data.DataColumn("print_date_d", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprint_date_d)
            Me.columndoctor_address1 = New Global.System.Data.DataColumn("doctor_address1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndoctor_address1)
            Me.columndoctor_address2 = New Global.System.Data.DataColumn("doctor_address2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndoctor_address2)
            Me.columndoctor_name = New Global.System.Data.DataColumn("doctor_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndoctor_name)
            Me.columnjudge_age_detail = New Global.System.Data.DataColumn("judge_age_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjudge_age_detail)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewdtCorpseDiagnosisTableRow() As dtCorpseDiagnosisTableRow
            Return CType(Me.NewRow,dtCorpseDiagnosisTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtCorpseDiagnosisTableRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtCorpseDiagnosisTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.dtCorpseDiagnosisTableRowChangedEvent) Is Nothing) Then
                RaiseEvent dtCorpseDiagnosisTableRowChanged(Me, New dtCorpseDiagnosisTableRowChangeEvent(CType(e.Row,dtCorpseDiagnosisTableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.dtCorpseDiagnosisTableRowChangingEvent) Is Nothing) Then
                RaiseEvent dtCorpseDiagnosisTableRowChanging(Me, New dtCorpseDiagnosisTableRowChangeEvent(CType(e.Row,dtCorpseDiagnosisTableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.dtCorpseDiagnosisTableRowDeletedEvent) Is Nothing) Then
                RaiseEvent dtCorpseDiagnosisTableRowDeleted(Me, New dtCorpseDiagnosisTableRowChangeEvent(CType(e.Row,dtCorpseDiagnosisTableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.dtCorpseDiagnosisTableRowDeletingEvent) Is Nothing) Then
                RaiseEvent dtCorpseDiagnosisTableRowDeleting(Me, New dtCorpseDiagnosisTableRowChangeEvent(CType(e.Row,dtCorpseDiagnosisTableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovedtCorpseDiagnosisTableRow(ByVal row As dtCorpseDiagnosisTableRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsCorpseDiagnosisSet = New dsCorpseDiagnosisSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "dtCorpseDiagnosisTableDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtCorpseDiagnosisTableRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtCorpseDiagnosisTable As dtCorpseDiagnosisTableDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtCorpseDiagnosisTable = CType(Me.Table,dtCorpseDiagnosisTableDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property person_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.person_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'person_name' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.person_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property person_sex() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.person_sexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'person_sex' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.person_sexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property person_birth_datekbn() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.person_birth_datekbnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'person_birth_datekbn' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.person_birth_datekbnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property person_birth_date_y() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.person_birth_date_yColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'person_birth_date_y' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.person_birth_date_yColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property person_birth_date_m() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.person_birth_date_mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'person_birth_date_m' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.person_birth_date_mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property person_birth_date_d() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.person_birth_date_dColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'person_birth_date_d' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.person_birth_date_dColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property person_birth_timekbn() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.person_birth_timekbnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'person_birth_timekbn' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.person_birth_timekbnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property print_date_y() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.print_date_yColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'print_date_y' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.print_date_yColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property print_date_m() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.print_date_mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'print_date_m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.print_date_mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property print_date_d() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.print_date_dColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'print_date_d' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.print_date_dColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property doctor_address1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.doctor_address1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'doctor_address1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.doctor_address1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property doctor_address2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.doctor_address2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'doctor_address2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.doctor_address2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property doctor_name() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.doctor_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'doctor_name' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.doctor_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property judge_age_detail() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.judge_age_detailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'judge_age_detail' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.judge_age_detailColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class dtCorpseDiagnosisTableRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As dtCorpseDiagnosisTableRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As dtCorpseDiagnosisTableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As dtCorpseDiagnosisTableRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class

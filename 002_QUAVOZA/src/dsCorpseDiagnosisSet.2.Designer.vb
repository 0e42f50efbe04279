Option Strict Off
Option Explicit On

Partial Public Class dsCorpseDiagnosisSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtCorpseDiagnosisTableRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property person_birth_time_h() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.person_birth_time_hColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'person_birth_time_h' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.person_birth_time_hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property person_birth_time_m() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.person_birth_time_mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'person_birth_time_m' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.person_birth_time_mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_datekbn() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_datekbnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_datekbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_datekbnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_date_y() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_date_yColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_date_y' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_date_yColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_date_m() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_date_mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_date_m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_date_mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_date_d() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_date_dColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_date_d' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_date_dColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_timekbn() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_timekbnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_timekbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_timekbnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_time_h() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_time_hColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_time_h' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_time_hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_time_m() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_time_mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_time_m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_time_mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_date_detail() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_date_detailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_date_detail' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_date_detailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_place_type() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_place_typeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_place_type' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_place_typeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_place_detail() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_place_detailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_place_detail' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_place_detailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_place_facility() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_place_facilityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_place_facility' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_place_facilityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_cause1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_cause1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_cause1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_cause1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_cause2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_cause2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_cause2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_cause2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_cause3() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_cause3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_cause3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_cause3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_cause4() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_cause4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_cause4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_cause4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_cause5() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_cause5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_cause5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_cause5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_term1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_term1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_term1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_term1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_term2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_term2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_term2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_term2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_term3() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_term3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_term3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_term3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_term4() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_term4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_term4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_term4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_term5() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_term5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_term5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_term5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_ope_flg() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_ope_flgColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_ope_flg' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_ope_flgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_ope_detail() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_ope_detailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_ope_detail' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_ope_detailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_ope_datekbn() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_ope_datekbnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_ope_datekbn' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_ope_datekbnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_ope_date_y() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_ope_date_yColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_ope_date_y' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_ope_date_yColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_ope_date_m() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_ope_date_mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_ope_date_m' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_ope_date_mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_ope_date_d() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_ope_date_dColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_ope_date_d' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_ope_date_dColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_autopsy_flg() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_autopsy_flgColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_autopsy_flg' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_autopsy_flgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_autopsy_detail() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_autopsy_detailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_autopsy_detail' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_autopsy_detailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_cause_type() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_cause_typeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_cause_type' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_cause_typeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_datekbn() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_datekbnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_datekbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_datekbnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_date_y() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_date_yColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_date_y' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_date_yColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_date_m() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_date_mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_date_m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_date_mColumn) = value
            End Set
        End Property
        
    End Class
    
End Class

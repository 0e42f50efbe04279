Option Strict Off
Option Explicit On

Partial Public Class dsCorpseDiagnosisSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtCorpseDiagnosisTableRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_date_d() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_date_dColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_date_d' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_date_dColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_timekbn() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_timekbnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_timekbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_timekbnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_time_h() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_time_hColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_time_h' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_time_hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_time_m() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_time_mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_time_m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_time_mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_date_detail() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_date_detailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_date_detail' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_date_detailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_place_type01() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_place_type01Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_place_type01' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_place_type01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_place_type02() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_place_type02Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_place_type02' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_place_type02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_place_type03() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_place_type03Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_place_type03' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_place_type03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_place_type04() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_place_type04Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_place_type04' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_place_type04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_place_type05() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_place_type05Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_place_type05' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_place_type05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_place_type_detail() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_place_type_detailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_place_type_detail' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_place_type_detailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_place_address1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_place_address1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_place_address1' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_place_address1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_place_pref() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_place_prefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_place_pref' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_place_prefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_place_address2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_place_address2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_place_address2' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_place_address2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_place_city() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_place_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_place_city' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_place_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_place_address3() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_place_address3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_place_address3' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_place_address3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_place_district() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_place_districtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_place_district' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_place_districtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property injury_ope_detail() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.injury_ope_detailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'injury_ope_detail' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.injury_ope_detailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fetus_weight() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.fetus_weightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'fetus_weight' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.fetus_weightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fetus_type() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.fetus_typeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'fetus_type' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.fetus_typeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fetus_count1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.fetus_count1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'fetus_count1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.fetus_count1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fetus_count2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.fetus_count2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'fetus_count2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.fetus_count2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pregnancy_week() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.pregnancy_weekColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'pregnancy_week' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.pregnancy_weekColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pregnancy_state_type() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.pregnancy_state_typeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'pregnancy_state_type' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.pregnancy_state_typeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pregnancy_state_detail() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.pregnancy_state_detailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'pregnancy_state_detail' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.pregnancy_state_detailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mother_birth_datekbn() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.mother_birth_datekbnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'mother_birth_datekbn' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.mother_birth_datekbnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mother_birth_date_y() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.mother_birth_date_yColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'mother_birth_date_y' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.mother_birth_date_yColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mother_birth_date_m() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.mother_birth_date_mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'mother_birth_date_m' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.mother_birth_date_mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mother_birth_date_d() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.mother_birth_date_dColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'mother_birth_date_d' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.mother_birth_date_dColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property birth_fetus_count() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.birth_fetus_countColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'birth_fetus_count' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.birth_fetus_countColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dead_fetsu_count() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.dead_fetsu_countColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'dead_fetsu_count' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.dead_fetsu_countColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property supplementary() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.supplementaryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'supplementary' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.supplementaryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property diagnosis_date_y() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.diagnosis_date_yColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'diagnosis_date_y' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.diagnosis_date_yColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property diagnosis_date_m() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.diagnosis_date_mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'diagnosis_date_m' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.diagnosis_date_mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property diagnosis_date_d() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtCorpseDiagnosisTable.diagnosis_date_dColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'dtCorpseDiagnosisTable' にある列 'diagnosis_date_d' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tabledtCorpseDiagnosisTable.diagnosis_date_dColumn) = value
            End Set
        End Property
        
    End Class
    
End Class

Option Strict Off
Option Explicit On

Partial Public Class dsCorpseDiagnosisSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtCorpseDiagnosisTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtCorpseDiagnosisTableRow)
        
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
        
    End Class
    
End Class

Option Strict Off
Option Explicit On

Namespace vellaLix.UI
Partial Public Class AppointmentDayList
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReferralDataTable
        Inherits Global.System.Data.TypedTableBase(Of ReferralRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property icd_f3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnicd_f3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property icd_f4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnicd_f4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property icd_f5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnicd_f5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_diagnosisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_diagnosis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_psycho_edColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_psycho_ed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_cbt_behaviourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_cbt_behaviour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_cbt_cognitiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_cbt_cognitive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_cbt_relaxationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_cbt_relaxation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_cbt_skillsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_cbt_skills
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_cbt_otherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_cbt_other
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_interpersonalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_interpersonal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_otherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_other
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_narrativeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_narrative
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property med_benzoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmed_benzo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property med_antidepColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmed_antidep
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property med_moodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmed_mood
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property previous_careColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprevious_care
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property med_phenoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmed_pheno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property referral_typeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreferral_type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property icd_no_formal_diagnosisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnicd_no_formal_diagnosis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property birth_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbirth_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property due_birth_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndue_birth_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_family_therapyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_family_therapy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_parent_behaviourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_parent_behaviour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property st_play_therapyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_play_therapy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property referrer_typeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreferrer_type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReferralRow
            Get
                Return CType(Me.Rows(index),ReferralRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReferralRowChanging As ReferralRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReferralRowChanged As ReferralRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReferralRowDeleting As ReferralRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReferralRowDeleted As ReferralRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddReferralRow(ByVal row As ReferralRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddReferralRow( _
                    ByVal ReferralDetails As String,  _
                    ByVal ReferralDate As Date,  _
                    ByVal ReferralDurationMonths As Integer,  _
                    ByVal ReferralDurationNoOfVisits As Integer,  _
                    ByVal InsuranceTypeID As Integer,  _
                    ByVal IsCurrentReferral As Boolean,  _
                    ByVal parentAppointmentsRowByAppointments_Referral As AppointmentsRow,  _
                    ByVal ClientGUID As System.Guid,  _
                    ByVal EAPReferralNumber As String,  _
                    ByVal EAPReferralQtyUsed As Integer,  _
                    ByVal ReferralOrderNo As String,  _
                    ByVal ReferralATAPSNo As String,  _
                    ByVal ReferralReasonGUID As System.Guid,  _
                    ByVal ReferrerGUID As System.Guid,  _
                    ByVal lives_alone As String,  _
                    ByVal low_income As String,  _
                    ByVal education As String,  _
                    ByVal additional_sessions As Boolean,  _
                    ByVal conclusion As String,  _
                    ByVal icd_other As String,  _
                    ByVal icd_unknown As Boolean,  _
                    ByVal icd_f1 As Boolean,  _
                    ByVal icd_f2 As Boolean,  _
                    ByVal icd_f3 As Boolean,  _
                    ByVal icd_f4 As Boolean,  _
                    ByVal icd_f5 As Boolean,  _
                    ByVal st_diagnosis As Boolean,  _
                    ByVal st_psycho_ed As Boolean,  _
                    ByVal st_cbt_behaviour As Boolean,  _
                    ByVal st_cbt_cognitive As Boolean,  _
                    ByVal st_cbt_relaxation As Boolean,  _
                    ByVal st_cbt_skills As Boolean,  _
                    ByVal st_cbt_other As String,  _
                    ByVal st_interpersonal As Boolean,  _
                    ByVal st_other As String,  _
                    ByVal st_narrative As Boolean,  _
                    ByVal med_benzo As Boolean,  _
                    ByVal med_antidep As Boolean,  _
                    ByVal med_mood As Boolean,  _
                    ByVal previous_care As String,  _
                    ByVal med_pheno As Boolean,  _
                    ByVal referral_type As String,  _
                    ByVal icd_no_formal_diagnosis As Boolean,  _
                    ByVal birth_date As Date,  _
                    ByVal due_birth_date As Date,  _
                    ByVal st_family_therapy As Boolean,  _
                    ByVal st_parent_behaviour As Boolean,  _
                    ByVal st_play_therapy As Boolean,  _
                    ByVal referrer_type As String) As ReferralRow
            Dim rowReferralRow As ReferralRow = CType(Me.NewRow,ReferralRow)
            Dim columnValuesArray() As Object = New Object() {ReferralDetails, ReferralDate, ReferralDurationMonths, ReferralDurationNoOfVisits, InsuranceTypeID, IsCurrentReferral, Nothing, ClientGUID, EAPReferralNumber, EAPReferralQtyUsed, ReferralOrderNo, ReferralATAPSNo, ReferralReasonGUID, ReferrerGUID, lives_alone, low_income, education, additional_sessions, conclusion, icd_other, icd_unknown, icd_f1, icd_f2, icd_f3, icd_f4, icd_f5, st_diagnosis, st_psycho_ed, st_cbt_behaviour, st_cbt_cognitive, st_cbt_relaxation, st_cbt_skills, st_cbt_other, st_interpersonal, st_other, st_narrative, med_benzo, med_antidep, med_mood, previous_care, med_pheno, referral_type, icd_no_formal_diagnosis, birth_date, due_birth_date, st_family_therapy, st_parent_behaviour, st_play_therapy, referrer_type}
            If (Not (parentAppointmentsRowByAppointments_Referral) Is Nothing) Then
                columnValuesArray(6) = parentAppointmentsRowByAppointments_Referral(28)
            End If
            rowReferralRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReferralRow)
            Return rowReferralRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByReferralGUID(ByVal ReferralGUID As System.Guid) As ReferralRow
            Return CType(Me.Rows.Find(New Object() {ReferralGUID}),ReferralRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReferralDataTable = CType(MyBase.Clone,ReferralDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReferralDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnReferralDetails = MyBase.Columns("ReferralDetails")
            Me.columnReferralDate = MyBase.Columns("ReferralDate")
            Me.columnReferralDurationMonths = MyBase.Columns("ReferralDurationMonths")
            Me.columnReferralDurationNoOfVisits = MyBase.Columns("ReferralDurationNoOfVisits")
            Me.columnInsuranceTypeID = MyBase.Columns("InsuranceTypeID")
            Me.columnIsCurrentReferral = MyBase.Columns("IsCurrentReferral")
            Me.columnReferralGUID = MyBase.Columns("ReferralGUID")
            Me.columnClientGUID = MyBase.Columns("ClientGUID")
            Me.columnEAPReferralNumber = MyBase.Columns("EAPReferralNumber")
            Me.columnEAPReferralQtyUsed = MyBase.Columns("EAPReferralQtyUsed")
            Me.columnReferralOrderNo = MyBase.Columns("ReferralOrderNo")
            Me.columnReferralATAPSNo = MyBase.Columns("ReferralATAPSNo")
            Me.columnReferralReasonGUID = MyBase.Columns("ReferralReasonGUID")
            Me.columnReferrerGUID = MyBase.Columns("ReferrerGUID")
            Me.columnlives_alone = MyBase.Columns("lives_alone")
            Me.columnlow_income = MyBase.Columns("low_income")
            Me.columneducation = MyBase.Columns("education")
            Me.columnadditional_sessions = MyBase.Columns("additional_sessions")
            Me.columnconclusion = MyBase.Columns("conclusion")
            Me.columnicd_other = MyBase.Columns("icd_other")
            Me.columnicd_unknown = MyBase.Columns("icd_unknown")
            Me.columnicd_f1 = MyBase.Columns("icd_f1")
            Me.columnicd_f2 = MyBase.Columns("icd_f2")
            Me.columnicd_f3 = MyBase.Columns("icd_f3")
            Me.columnicd_f4 = MyBase.Columns("icd_f4")
            Me.columnicd_f5 = MyBase.Columns("icd_f5")
            Me.columnst_diagnosis = MyBase.Columns("st_diagnosis")
            Me.columnst_psycho_ed = MyBase.Columns("st_psycho_ed")
            Me.columnst_cbt_behaviour = MyBase.Columns("st_cbt_behaviour")
            Me.columnst_cbt_cognitive = MyBase.Columns("st_cbt_cognitive")
            Me.columnst_cbt_relaxation = MyBase.Columns("st_cbt_relaxation")
            Me.columnst_cbt_skills = MyBase.Columns("st_cbt_skills")
            Me.columnst_cbt_other = MyBase.Columns("st_cbt_other")
            Me.columnst_interpersonal = MyBase.Columns("st_interpersonal")
            Me.columnst_other = MyBase.Columns("st_other")
            Me.columnst_narrative = MyBase.Columns("st_narrative")
            Me.columnmed_benzo = MyBase.Columns("med_benzo")
            Me.columnmed_antidep = MyBase.Columns("med_antidep")
            Me.columnmed_mood = MyBase.Columns("med_mood")
            Me.columnprevious_care = MyBase.Columns("previous_care")
            Me.columnmed_pheno = MyBase.Columns("med_pheno")
            Me.columnreferral_type = MyBase.Columns("referral_type")
            Me.columnicd_no_formal_diagnosis = MyBase.Columns("icd_no_formal_diagnosis")
            Me.columnbirth_date = MyBase.Columns("birth_date")
            Me.columndue_birth_date = MyBase.Columns("due_birth_date")
            Me.columnst_family_therapy = MyBase.Columns("st_family_therapy")
            Me.columnst_parent_behaviour = MyBase.Columns("st_parent_behaviour")
            Me.columnst_play_therapy = MyBase.Columns("st_play_therapy")
            Me.columnreferrer_type = MyBase.Columns("referrer_type")
        End Sub
        
    End Class
    
End Class
End Namespace

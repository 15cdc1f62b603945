Namespace vellaLix.UI
Partial Public Class AppointmentDayList
    Inherits Global.System.Data.DataSet
    Partial Public Class ReferralRow
        Inherits Global.System.Data.DataRow

        Private tableReferral As ReferralDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ReferralReasonGUID() As System.Guid
            Get
                Try
                    Return CType(Me(Me.tableReferral.ReferralReasonGUIDColumn), Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferralReasonGUID' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.Guid)
                Me(Me.tableReferral.ReferralReasonGUIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ReferrerGUID() As System.Guid
            Get
                Try
                    Return CType(Me(Me.tableReferral.ReferrerGUIDColumn), Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferrerGUID' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.Guid)
                Me(Me.tableReferral.ReferrerGUIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property lives_alone() As String
            Get
                If Me.Islives_aloneNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableReferral.lives_aloneColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableReferral.lives_aloneColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property low_income() As String
            Get
                If Me.Islow_incomeNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableReferral.low_incomeColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableReferral.low_incomeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property education() As String
            Get
                If Me.IseducationNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableReferral.educationColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableReferral.educationColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property additional_sessions() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.additional_sessionsColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'additional_sessions' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.additional_sessionsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property conclusion() As String
            Get
                Try
                    Return CType(Me(Me.tableReferral.conclusionColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'conclusion' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableReferral.conclusionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property icd_other() As String
            Get
                Try
                    Return CType(Me(Me.tableReferral.icd_otherColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'icd_other' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableReferral.icd_otherColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property icd_unknown() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.icd_unknownColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'icd_unknown' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.icd_unknownColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property icd_f1() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.icd_f1Column), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'icd_f1' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.icd_f1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property icd_f2() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.icd_f2Column), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'icd_f2' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.icd_f2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property icd_f3() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.icd_f3Column), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'icd_f3' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.icd_f3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property icd_f4() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.icd_f4Column), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'icd_f4' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.icd_f4Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property icd_f5() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.icd_f5Column), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'icd_f5' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.icd_f5Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property st_diagnosis() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.st_diagnosisColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_diagnosis' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.st_diagnosisColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property st_psycho_ed() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.st_psycho_edColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_psycho_ed' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.st_psycho_edColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property st_cbt_behaviour() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.st_cbt_behaviourColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_cbt_behaviour' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.st_cbt_behaviourColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property st_cbt_cognitive() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.st_cbt_cognitiveColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_cbt_cognitive' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.st_cbt_cognitiveColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property st_cbt_relaxation() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.st_cbt_relaxationColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_cbt_relaxation' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.st_cbt_relaxationColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property st_cbt_skills() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.st_cbt_skillsColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_cbt_skills' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.st_cbt_skillsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property st_cbt_other() As String
            Get
                Try
                    Return CType(Me(Me.tableReferral.st_cbt_otherColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_cbt_other' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableReferral.st_cbt_otherColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property st_interpersonal() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.st_interpersonalColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_interpersonal' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.st_interpersonalColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property st_other() As String
            Get
                Try
                    Return CType(Me(Me.tableReferral.st_otherColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_other' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableReferral.st_otherColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property st_narrative() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.st_narrativeColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_narrative' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.st_narrativeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property med_benzo() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.med_benzoColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'med_benzo' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.med_benzoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property med_antidep() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.med_antidepColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'med_antidep' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.med_antidepColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property med_mood() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.med_moodColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'med_mood' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.med_moodColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property previous_care() As String
            Get
                Try
                    Return CType(Me(Me.tableReferral.previous_careColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'previous_care' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableReferral.previous_careColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property med_pheno() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.med_phenoColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'med_pheno' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.med_phenoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property referral_type() As String
            Get
                Try
                    Return CType(Me(Me.tableReferral.referral_typeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'referral_type' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableReferral.referral_typeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property icd_no_formal_diagnosis() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.icd_no_formal_diagnosisColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'icd_no_formal_diagnosis' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.icd_no_formal_diagnosisColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property birth_date() As Date
            Get
                Try
                    Return CType(Me(Me.tableReferral.birth_dateColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'birth_date' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableReferral.birth_dateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property due_birth_date() As Date
            Get
                Try
                    Return CType(Me(Me.tableReferral.due_birth_dateColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'due_birth_date' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableReferral.due_birth_dateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property st_family_therapy() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.st_family_therapyColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_family_therapy' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.st_family_therapyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property st_parent_behaviour() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.st_parent_behaviourColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_parent_behaviour' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.st_parent_behaviourColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property st_play_therapy() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReferral.st_play_therapyColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'st_play_therapy' in table 'Referral' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableReferral.st_play_therapyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property referrer_type() As String
            Get
                If Me.Isreferrer_typeNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableReferral.referrer_typeColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableReferral.referrer_typeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AppointmentsRow() As AppointmentsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Appointments_Referral")), AppointmentsRow)
            End Get
            Set(ByVal value As AppointmentsRow)
                Me.SetParentRow(value, Me.Table.ParentRelations("Appointments_Referral"))
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsReferralDetailsNull() As Boolean
            Return Me.IsNull(Me.tableReferral.ReferralDetailsColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetReferralDetailsNull()
            Me(Me.tableReferral.ReferralDetailsColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsReferralDateNull() As Boolean
            Return Me.IsNull(Me.tableReferral.ReferralDateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetReferralDateNull()
            Me(Me.tableReferral.ReferralDateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsReferralDurationMonthsNull() As Boolean
            Return Me.IsNull(Me.tableReferral.ReferralDurationMonthsColumn)
        End Function

    End Class

End Class
End Namespace

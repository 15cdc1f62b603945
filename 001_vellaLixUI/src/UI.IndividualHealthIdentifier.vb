Imports vellaLix.Data

Namespace vellaLix.UI

    ''' <summary>
    ''' Handles complex rules and other details for service provision in relation to 
    ''' how identifiers are to be structured; to check status of identifiers; to 
    ''' check the difference between IHIS and HPIs; and to check qualifications and 
    ''' override information when changing and updating both Health Identifiers and 
    ''' details stored in the vellaLix Client file re patients.
    ''' </summary>
    ''' <remarks>This class uses best effort at simpiliticity, but may potentially be
    ''' used in a case where the ability of a class to handle all its own material 
    ''' functionality is safer. The degree of complexity here is reflective of the
    ''' needs of the HI Service handling without holding a connection to it.</remarks>
    Public Class IndividualHealthIdentifier

        ''' <summary>
        ''' Statuses are stored as the integer values of the service's enums. Comparisons against
        ''' those enums rely on the numbering staying aligned.
        ''' </summary>
        Private _qualifiedIdentifier As String
        Private _identifier As String
        Private _qualifier As String
        Private _numberStatus As Integer
        Private _recordStatus As Integer

        ''' <summary>
        ''' Given the codes as passed from a webservice, this class creates a complete
        ''' instance of the attached health identifying details so that any subsequent 
        ''' behavior of going to get patient details from the Individual I.D. 
        ''' </summary>
        ''' <param name="qualifiedIdentifier">Fully containing code including qualifier</param>
        ''' <param name="numberStatus">Objective status of this identifier at point of time</param>
        ''' <param name="recordStatus">Qualitative status of this identifier</param>
        Public Sub New(ByVal qualifiedIdentifier As String,
                       ByVal numberStatus As Integer,
                       ByVal recordStatus As Integer)

            _qualifiedIdentifier = qualifiedIdentifier

            ' The identifier is always the last 16 characters, and the qualifier is whatever
            ' precedes them; for "abc" followed by 16 digits, the qualifier is "abc". Input
            ' shorter than 16 characters throws ArgumentOutOfRangeException, and Nothing throws
            ' NullReferenceException.
            _identifier = _qualifiedIdentifier.Substring(_qualifiedIdentifier.Length - 16, 16)
            ' Replace removes every occurrence of the identifier text, not only the trailing one.
            _qualifier = _qualifiedIdentifier.Replace(_identifier, "")

            _numberStatus = numberStatus
            _recordStatus = recordStatus

        End Sub

        ''' <summary>
        ''' Health Identifier without qualifier
        ''' </summary>
        ''' <returns>String</returns>
        ''' <remarks>This represents the main currency people in the industry operate in.
        ''' </remarks>
        Public Overrides Function ToString() As String
            ' Returns only the unqualified identifier, which is what the special-case checks
            ' compare.
            Return _identifier
        End Function

        ''' <summary>
        ''' The numbers is with the Active, Deceased, Resolved, or Removed status from the
        ''' service; the identifier may be also be flagged with an alert that this number
        ''' is not verified.
        ''' </summary>
        ''' <remarks>In theory, the ConsumerSearchIHI.IHIStatusType and
        ''' ConsumerSearchIHI.IHIRecordStatusType could be used here, but in order to
        ''' keep the data proof in its own class from the long reach into the 
        ''' webservice as classes, the lists of numbers were interpretted once and 
        ''' the integers returned representing those numbers are being relied upon here
        ''' instead.</remarks>
        Public ReadOnly Property NumberStatus As Integer
            Get
                Return _numberStatus
            End Get
        End Property

        ''' <summary>
        ''' The statuses of records are held in their own class, and so here at this
        ''' reference layer, this class is only dealing with the integer representation
        ''' of the codes returned from the Individual Health Identifier Service.
        ''' </summary>
        ''' <remarks>This reference layer takes the return information after the first 
        ''' interpretation overlay. This integer status is relied upon throughout this
        ''' referencing class. The true verification of materiality happens elsewhere.</remarks>
        Public ReadOnly Property RecordStatus As Integer
            Get
                Return _recordStatus
            End Get
        End Property

        ''' <summary>
        ''' Compares whether an incoming Xpo Health Identifier object data class 
        ''' is the same as the current instantiated instance of this identifier
        ''' to the Data Health Identifer's data contained.
        ''' </summary>
        Public Function Equals(ByVal xpoHI As ClientHealthIdentifier) As Boolean

            ' This overloads Object.Equals rather than overriding it. The qualifier is not
            ' compared, and a Nothing argument gives False.
            Dim summaryEquals As Boolean = False

            If xpoHI IsNot Nothing Then
                If Me.ToString = xpoHI.HealthIdentifier AndAlso _
                    Me.NumberStatus = xpoHI.NumberStatus AndAlso _
                        Me.RecordStatus = xpoHI.RecordStatus Then
                    summaryEquals = True
                End If
            End If

            Return summaryEquals

        End Function

    End Class

End Namespace

' Persists one consultation row in the Consultation table. It holds its own Guid key, the
' appointment and client it belongs to as plain Guid values rather than XPO references, a date,
' and three banks of numbered columns: 65 unlimited-size strings, 70 decimals and 140 booleans.
' Every setter routes through SetPropertyValue under its own literal name, and new objects receive
' their key in AfterConstruction. The nested FieldsClass turns each property name into a criteria
' operand. TextFieldsAreEmpty reads the string bank by building the names CText1 to CText65 and
' fetching them with GetMemberValue, so these property names double as a lookup contract that must
' keep the CText-plus-number form.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' One consultation's clinical record for an appointment: the numbered fields CText (memo), CNumeric (number) and CBool (tick) are the consultation editors of the client layout, matched by number.
    ''' </summary>
    <Persistent("Consultation")>
    Partial Public Class Consultation
        Inherits MPBaseObject
        ''' <summary>
        ''' Guid.Empty between the constructor and AfterConstruction; Key(False) on the property
        ''' means XPO leaves key generation to that method.
        ''' </summary>
        Private fConsultationGUID As Guid
        <Key(False)>
        Public Property ConsultationGUID() As Guid
            Get
                Return fConsultationGUID
            End Get
            Set(ByVal value As Guid)
                ' Reported under "ConsultationGUID", the same text ConsultationGUIDFieldName holds
                ' for criteria; the two must stay equal.
                SetPropertyValue("ConsultationGUID", fConsultationGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' Kept as a raw Guid rather than an XPO reference, so no appointment object is loaded or
        ''' checked: any Guid, including Guid.Empty, is accepted and stored.
        ''' </summary>
        Private fAppointmentGUID As Guid
        Public Property AppointmentGUID() As Guid
            Get
                Return fAppointmentGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("AppointmentGUID", fAppointmentGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' Also a raw Guid, so filtering consultations by client compares this value directly, and
        ''' XPO does not enforce any link to a client row.
        ''' </summary>
        Private fClientGUID As Guid
        Public Property ClientGUID() As Guid
            Get
                Return fClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientGUID", fClientGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' A value type, so a new consultation holds DateTime.MinValue until a date is assigned; no
        ''' time-zone conversion happens in this class.
        ''' </summary>
        Private fConsultationDate As DateTime
        Public Property ConsultationDate() As DateTime
            Get
                Return fConsultationDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("ConsultationDate", fConsultationDate, value)
            End Set
        End Property
        ''' <summary>
        ''' This is the first name TextFieldsAreEmpty builds. If this memo holds any character, even
        ''' one space, the loop returns False on its first pass and reads none of the other 64,
        ''' because only null and "" count as empty.
        ''' </summary>
        Private fCText1 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText1() As String
            Get
                Return fCText1
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText1", fCText1, value)
            End Set
        End Property
        ''' <summary>
        ''' Like every memo here, it starts as Nothing on a new object. Nothing and "" both pass the
        ''' IsNullOrEmpty test in TextFieldsAreEmpty, so neither keeps a consultation from counting
        ''' as empty.
        ''' </summary>
        Private fCText2 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText2() As String
            Get
                Return fCText2
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText2", fCText2, value)
            End Set
        End Property
        Private fCText3 As String
        ''' <summary>
        ''' Unlimited size maps the column to a large-text type. Without it, XPO would size a string
        ''' column at its default of 100 characters, and longer notes would exceed the column.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property CText3() As String
            Get
                Return fCText3
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText3", fCText3, value)
            End Set
        End Property
        Private fCText4 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText4() As String
            Get
                Return fCText4
            End Get
            Set(ByVal value As String)
                ' The name handed to SetPropertyValue is the one change notifications carry and
                ' the one GetMemberValue("CText4") resolves in TextFieldsAreEmpty. It must always
                ' equal the property name; renaming one without the other breaks that lookup at
                ' run time, not at compile time.
                SetPropertyValue("CText4", fCText4, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 5 of TextFieldsAreEmpty is reached only when CText1 to CText4 were all null or
        ''' empty; a value here stops the scan with 60 fields left unread.
        ''' </summary>
        Private fCText5 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText5() As String
            Get
                Return fCText5
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText5", fCText5, value)
            End Set
        End Property
        Private fCText6 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText6() As String
            Get
                ' Returns the backing field directly; GetMemberValue in TextFieldsAreEmpty reads
                ' the same member by name, so both routes see the same string.
                Return fCText6
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText6", fCText6, value)
            End Set
        End Property
        ''' <summary>
        ''' Shares its number with CNumeric7 and CBool7. Numbers 1 to 65 are the only ones present
        ''' in all three banks, since the memo bank stops at 65.
        ''' </summary>
        Private fCText7 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText7() As String
            Get
                Return fCText7
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText7", fCText7, value)
            End Set
        End Property
        ''' <summary>
        ''' CStr in TextFieldsAreEmpty turns this member's value into a String before the test;
        ''' whether that yields Nothing or "", IsNullOrEmpty treats it as an empty note.
        ''' </summary>
        Private fCText8 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText8() As String
            Get
                Return fCText8
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText8", fCText8, value)
            End Set
        End Property
        Private fCText9 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText9() As String
            Get
                Return fCText9
            End Get
            Set(ByVal value As String)
                ' Setting "" after text clears the note, and for TextFieldsAreEmpty that counts
                ' exactly like never having written it.
                SetPropertyValue("CText9", fCText9, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 10 of the emptiness scan: with CText1 to CText9 blank, text here returns False and
        ''' the remaining 55 memos are skipped.
        ''' </summary>
        Private fCText10 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText10() As String
            Get
                Return fCText10
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText10", fCText10, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 11 of TextFieldsAreEmpty: text here after ten blank notes returns False with 54
        ''' memos left unread.
        ''' </summary>
        Private fCText11 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText11() As String
            Get
                Return fCText11
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText11", fCText11, value)
            End Set
        End Property
        ''' <summary>
        ''' Only null and "" count as empty in TextFieldsAreEmpty, so a note holding just a line
        ''' break or a tab still makes the consultation non-empty.
        ''' </summary>
        Private fCText12 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText12() As String
            Get
                Return fCText12
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText12", fCText12, value)
            End Set
        End Property
        Private fCText13 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText13() As String
            Get
                Return fCText13
            End Get
            Set(ByVal value As String)
                ' Writes through SetPropertyValue so the session sees the change; assigning
                ' fCText13 directly would bypass the change notification entirely.
                SetPropertyValue("CText13", fCText13, value)
            End Set
        End Property
        ''' <summary>
        ''' Fields.CText14 yields an operand naming only this member, so a criterion built on it
        ''' filters on this one note regardless of the other 64.
        ''' </summary>
        Private fCText14 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText14() As String
            Get
                Return fCText14
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText14", fCText14, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 15 of TextFieldsAreEmpty is reached after 14 blank notes; text here ends the scan
        ''' with 50 unchecked.
        ''' </summary>
        Private fCText15 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText15() As String
            Get
                Return fCText15
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText15", fCText15, value)
            End Set
        End Property
        Private fCText16 As String
        ''' <summary>
        ''' Because the size is unlimited, the setter accepts a value of any length; nothing in this
        ''' class trims, shortens or validates the note.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property CText16() As String
            Get
                Return fCText16
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText16", fCText16, value)
            End Set
        End Property
        ''' <summary>
        ''' Numbers shared by all three banks run from 1 to 65. CText17, CNumeric17 and CBool17 all
        ''' exist, but no memo goes beyond 65, while ticks reach 140.
        ''' </summary>
        Private fCText17 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText17() As String
            Get
                Return fCText17
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText17", fCText17, value)
            End Set
        End Property
        Private fCText18 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText18() As String
            Get
                ' May return Nothing for a new consultation, so callers that concatenate or
                ' measure the note have to allow for a missing string.
                Return fCText18
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText18", fCText18, value)
            End Set
        End Property
        ''' <summary>
        ''' CText19 is also the key TextFieldsAreEmpty builds on pass 19 as "CText" &amp; 19, so any
        ''' rename must keep that exact pattern.
        ''' </summary>
        Private fCText19 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText19() As String
            Get
                Return fCText19
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText19", fCText19, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 20 of the scan: with the first 19 memos blank, text here returns False and leaves
        ''' 45 unread.
        ''' </summary>
        Private fCText20 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText20() As String
            Get
                Return fCText20
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText20", fCText20, value)
            End Set
        End Property
        Private fCText21 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText21() As String
            Get
                Return fCText21
            End Get
            Set(ByVal value As String)
                ' Assigning the same string again leaves the stored note unchanged; only a
                ' different value reaches the column as a change.
                SetPropertyValue("CText21", fCText21, value)
            End Set
        End Property
        ''' <summary>
        ''' Treated as text only. TextFieldsAreEmpty never parses it, so a note reading "0" or
        ''' "false" still counts as content.
        ''' </summary>
        Private fCText22 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText22() As String
            Get
                Return fCText22
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText22", fCText22, value)
            End Set
        End Property
        Private fCText23 As String
        ''' <summary>
        ''' Shares the unlimited mapping with every other memo. A memo property added to the bank
        ''' needs the same attribute to avoid the 100-character default.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property CText23() As String
            Get
                Return fCText23
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText23", fCText23, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 24 of TextFieldsAreEmpty: text here with CText1 to CText23 blank ends the scan with
        ''' 41 memos unread.
        ''' </summary>
        Private fCText24 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText24() As String
            Get
                Return fCText24
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText24", fCText24, value)
            End Set
        End Property
        Private fCText25 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText25() As String
            Get
                Return fCText25
            End Get
            Set(ByVal value As String)
                ' Reported under the name "CText25". A copy slip such as "CText52" here would
                ' report the change against another memo while still writing fCText25.
                SetPropertyValue("CText25", fCText25, value)
            End Set
        End Property
        ''' <summary>
        ''' A note here is enough on its own to make TextFieldsAreEmpty False, even when every
        ''' CNumeric is 0 and every CBool is False, since only the memo bank is scanned.
        ''' </summary>
        Private fCText26 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText26() As String
            Get
                Return fCText26
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText26", fCText26, value)
            End Set
        End Property
        Private fCText27 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText27() As String
            Get
                ' Nothing here caches or formats the note; the getter returns exactly the string
                ' last stored or loaded.
                Return fCText27
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText27", fCText27, value)
            End Set
        End Property
        ''' <summary>
        ''' CText28 has partners CNumeric28 and CBool28 by number, but the three are separate
        ''' columns, and setting one never touches the others.
        ''' </summary>
        Private fCText28 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText28() As String
            Get
                Return fCText28
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText28", fCText28, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 29 of the emptiness scan: reaching it costs 28 lookups by name, and text here stops
        ''' the loop with 36 left.
        ''' </summary>
        Private fCText29 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText29() As String
            Get
                Return fCText29
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText29", fCText29, value)
            End Set
        End Property
        Private fCText30 As String
        ''' <summary>
        ''' Removing this attribute would change the column mapping to the 100-character default,
        ''' which matters whenever the schema is created from these classes.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property CText30() As String
            Get
                Return fCText30
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText30", fCText30, value)
            End Set
        End Property
        ''' <summary>
        ''' Whitespace counts: a note of three spaces here makes TextFieldsAreEmpty return False on
        ''' pass 31 if CText1 to CText30 are null or empty.
        ''' </summary>
        Private fCText31 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText31() As String
            Get
                Return fCText31
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText31", fCText31, value)
            End Set
        End Property
        Private fCText32 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText32() As String
            Get
                Return fCText32
            End Get
            Set(ByVal value As String)
                ' Assigning Nothing is accepted and leaves the note missing; TextFieldsAreEmpty
                ' treats that the same as an empty string.
                SetPropertyValue("CText32", fCText32, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 33 sits in the middle of the 65-field scan; a non-empty value here leaves 32 memos
        ''' unread.
        ''' </summary>
        Private fCText33 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText33() As String
            Get
                Return fCText33
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText33", fCText33, value)
            End Set
        End Property
        Private fCText34 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText34() As String
            Get
                ' Returns the same string instance the setter stored; Strings are immutable, so a
                ' caller cannot alter the note through the returned value.
                Return fCText34
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText34", fCText34, value)
            End Set
        End Property
        ''' <summary>
        ''' The constant CText35FieldName in FieldsClass spells this same name. Keeping the three
        ''' spellings equal (property, setter argument, constant) keeps both criteria and change
        ''' tracking pointing here.
        ''' </summary>
        Private fCText35 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText35() As String
            Get
                Return fCText35
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText35", fCText35, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 36 of TextFieldsAreEmpty: after 35 blank notes, text here ends the scan with 29
        ''' remaining.
        ''' </summary>
        Private fCText36 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText36() As String
            Get
                Return fCText36
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText36", fCText36, value)
            End Set
        End Property
        ''' <summary>
        ''' Null and zero-length differ in storage but not to TextFieldsAreEmpty. A criterion
        ''' comparing Fields.CText37 with "" does not match rows where the column is null.
        ''' </summary>
        Private fCText37 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText37() As String
            Get
                Return fCText37
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText37", fCText37, value)
            End Set
        End Property
        Private fCText38 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText38() As String
            Get
                Return fCText38
            End Get
            Set(ByVal value As String)
                ' Writes go through SetPropertyValue under "CText38"; its Boolean result, telling
                ' whether the value changed, is discarded here.
                SetPropertyValue("CText38", fCText38, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 39 of TextFieldsAreEmpty: text here after 38 blank notes returns False and skips
        ''' 26.
        ''' </summary>
        Private fCText39 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText39() As String
            Get
                Return fCText39
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText39", fCText39, value)
            End Set
        End Property
        ''' <summary>
        ''' Numbered 40, so its partners CNumeric40 and CBool40 exist; this class does not define
        ''' what any of the three columns means.
        ''' </summary>
        Private fCText40 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText40() As String
            Get
                Return fCText40
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText40", fCText40, value)
            End Set
        End Property
        Private fCText41 As String
        ''' <summary>
        ''' Every memo, including this one, carries the same unlimited-size mapping; a memo without
        ''' it would be the only one capped at 100 characters.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property CText41() As String
            Get
                Return fCText41
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText41", fCText41, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 42 of the scan: 41 lookups come before it, and 23 follow if this note is empty.
        ''' </summary>
        Private fCText42 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText42() As String
            Get
                Return fCText42
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText42", fCText42, value)
            End Set
        End Property
        Private fCText43 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText43() As String
            Get
                ' Returned as stored, including leading and trailing spaces; nothing here trims,
                ' so a note of only spaces reads back as non-empty text.
                Return fCText43
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText43", fCText43, value)
            End Set
        End Property
        ''' <summary>
        ''' A rename of this property must be matched in CText44FieldName, in the setter's name
        ''' argument, and in the CText prefix that TextFieldsAreEmpty builds.
        ''' </summary>
        Private fCText44 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText44() As String
            Get
                Return fCText44
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText44", fCText44, value)
            End Set
        End Property
        Private fCText45 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText45() As String
            Get
                Return fCText45
            End Get
            Set(ByVal value As String)
                ' The change is reported as "CText45". XPO uses that name to know which member
                ' changed, and TextFieldsAreEmpty relies on the same name to read the member back.
                SetPropertyValue("CText45", fCText45, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 46 of 65: text here after 45 blank memos returns False with 19 unread.
        ''' </summary>
        Private fCText46 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText46() As String
            Get
                Return fCText46
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText46", fCText46, value)
            End Set
        End Property
        ''' <summary>
        ''' Independent of CBool47 and CNumeric47: filling those does not affect whether
        ''' TextFieldsAreEmpty sees this consultation as empty.
        ''' </summary>
        Private fCText47 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText47() As String
            Get
                Return fCText47
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText47", fCText47, value)
            End Set
        End Property
        Private fCText48 As String
        ''' <summary>
        ''' This attribute is what keeps long notes from being bounded by a fixed column size; every
        ''' memo from 1 to 65 has it.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property CText48() As String
            Get
                Return fCText48
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText48", fCText48, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 49 of the scan: with CText1 to CText48 null or empty, text here stops the loop with
        ''' 16 left.
        ''' </summary>
        Private fCText49 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText49() As String
            Get
                Return fCText49
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText49", fCText49, value)
            End Set
        End Property
        Private fCText50 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText50() As String
            Get
                Return fCText50
            End Get
            Set(ByVal value As String)
                ' Accepts any string, including Nothing, and no validation happens on the way in,
                ' so rules on note content have to live with the caller.
                SetPropertyValue("CText50", fCText50, value)
            End Set
        End Property
        ''' <summary>
        ''' A new consultation gets a key from AfterConstruction but leaves this note as Nothing;
        ''' only an assignment or a load fills it.
        ''' </summary>
        Private fCText51 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText51() As String
            Get
                Return fCText51
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText51", fCText51, value)
            End Set
        End Property
        Private fCText52 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText52() As String
            Get
                ' Plain read of fCText52: a loaded consultation returns the stored column value,
                ' and a new one returns Nothing until the note is set.
                Return fCText52
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText52", fCText52, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 53 of TextFieldsAreEmpty: text here after 52 blank notes returns False, with 12
        ''' remaining.
        ''' </summary>
        Private fCText53 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText53() As String
            Get
                Return fCText53
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText53", fCText53, value)
            End Set
        End Property
        ''' <summary>
        ''' Shares number 54 with CNumeric54 and CBool54; the banks are numbered independently, and
        ''' nothing here links their values.
        ''' </summary>
        Private fCText54 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText54() As String
            Get
                Return fCText54
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText54", fCText54, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 55 of the scan: text here leaves 10 memos unread when CText1 to CText54 are blank.
        ''' </summary>
        Private fCText55 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText55() As String
            Get
                Return fCText55
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText55", fCText55, value)
            End Set
        End Property
        Private fCText56 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText56() As String
            Get
                Return fCText56
            End Get
            Set(ByVal value As String)
                ' Uses the literal "CText56", the same text CText56FieldName holds; the two must
                ' stay equal for change tracking and criteria to agree.
                SetPropertyValue("CText56", fCText56, value)
            End Set
        End Property
        ''' <summary>
        ''' Because IsNullOrEmpty is the test, a note cleared by assigning "" and one never touched
        ''' look identical to TextFieldsAreEmpty.
        ''' </summary>
        Private fCText57 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText57() As String
            Get
                Return fCText57
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText57", fCText57, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 58 of the scan, with 57 blank memos before it and 7 after; text here returns False.
        ''' </summary>
        Private fCText58 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText58() As String
            Get
                Return fCText58
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText58", fCText58, value)
            End Set
        End Property
        Private fCText59 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText59() As String
            Get
                ' No conversion on read, so TextFieldsAreEmpty gets the same value back through
                ' GetMemberValue and CStr.
                Return fCText59
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText59", fCText59, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 60 of the scan: with the first 59 memos blank, a value here ends the loop with only
        ''' 5 unchecked.
        ''' </summary>
        Private fCText60 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText60() As String
            Get
                Return fCText60
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText60", fCText60, value)
            End Set
        End Property
        ''' <summary>
        ''' Number 61 still lies in the range where memo, numeric and tick columns all exist; from
        ''' 66 upward, only numeric and tick remain.
        ''' </summary>
        Private fCText61 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText61() As String
            Get
                Return fCText61
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText61", fCText61, value)
            End Set
        End Property
        Private fCText62 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText62() As String
            Get
                Return fCText62
            End Get
            Set(ByVal value As String)
                ' Setting text here on an otherwise blank consultation flips TextFieldsAreEmpty
                ' from True to False, and clearing it flips the result back as long as no other
                ' memo holds text.
                SetPropertyValue("CText62", fCText62, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 63 of the scan; only CText64 and CText65 follow it.
        ''' </summary>
        Private fCText63 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText63() As String
            Get
                Return fCText63
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText63", fCText63, value)
            End Set
        End Property
        ''' <summary>
        ''' Pass 64: if this is the first memo with text, the loop returns False with only CText65
        ''' left unread.
        ''' </summary>
        Private fCText64 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText64() As String
            Get
                Return fCText64
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CText64", fCText64, value)
            End Set
        End Property
        ''' <summary>
        ''' The last memo and the upper bound of the 1 To 65 loop in TextFieldsAreEmpty; a CText66
        ''' added below would not be scanned unless that bound were raised too.
        ''' </summary>
        Private fCText65 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property CText65() As String
            Get
                Return fCText65
            End Get
            Set(ByVal value As String)
                ' Pass 65 is the final one: if this note is also null or empty, the loop ends and
                ' TextFieldsAreEmpty returns True.
                SetPropertyValue("CText65", fCText65, value)
            End Set
        End Property
        ''' <summary>
        ''' First of 70 decimal columns. Decimal has no empty state, so a new consultation holds 0
        ''' here, and a stored 0 looks the same as a value never entered.
        ''' </summary>
        Private fCNumeric1 As Decimal
        Public Property CNumeric1() As Decimal
            Get
                Return fCNumeric1
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric1", fCNumeric1, value)
            End Set
        End Property
        ''' <summary>
        ''' Not read by TextFieldsAreEmpty: 2.5 here with every memo blank still lets that property
        ''' return True.
        ''' </summary>
        Private fCNumeric2 As Decimal
        Public Property CNumeric2() As Decimal
            Get
                Return fCNumeric2
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric2", fCNumeric2, value)
            End Set
        End Property
        Private fCNumeric3 As Decimal
        Public Property CNumeric3() As Decimal
            Get
                Return fCNumeric3
            End Get
            Set(ByVal value As Decimal)
                ' Reported as "CNumeric3"; the string must match the property name so the change
                ' is attributed to this column.
                SetPropertyValue("CNumeric3", fCNumeric3, value)
            End Set
        End Property
        ''' <summary>
        ''' Decimal keeps base-10 values exact, so 0.1 entered here and 0.2 in another column add up
        ''' to exactly 0.3.
        ''' </summary>
        Private fCNumeric4 As Decimal
        Public Property CNumeric4() As Decimal
            Get
                Return fCNumeric4
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric4", fCNumeric4, value)
            End Set
        End Property
        ''' <summary>
        ''' Shares number 5 with CText5 and CBool5; the decimal bank runs five numbers past the memo
        ''' bank, up to 70.
        ''' </summary>
        Private fCNumeric5 As Decimal
        Public Property CNumeric5() As Decimal
            Get
                Return fCNumeric5
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric5", fCNumeric5, value)
            End Set
        End Property
        Private fCNumeric6 As Decimal
        Public Property CNumeric6() As Decimal
            Get
                ' Returns the stored Decimal as is; nothing here rounds it or changes its scale.
                Return fCNumeric6
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric6", fCNumeric6, value)
            End Set
        End Property
        ''' <summary>
        ''' Fields.CNumeric7 &gt; 0 picks out rows with a positive value entered; because of the 0
        ''' default, it cannot find rows where 0 was entered on purpose.
        ''' </summary>
        Private fCNumeric7 As Decimal
        Public Property CNumeric7() As Decimal
            Get
                Return fCNumeric7
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric7", fCNumeric7, value)
            End Set
        End Property
        ''' <summary>
        ''' Negative values pass straight through the setter; the only bounds are those of Decimal
        ''' itself.
        ''' </summary>
        Private fCNumeric8 As Decimal
        Public Property CNumeric8() As Decimal
            Get
                Return fCNumeric8
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric8", fCNumeric8, value)
            End Set
        End Property
        Private fCNumeric9 As Decimal
        Public Property CNumeric9() As Decimal
            Get
                Return fCNumeric9
            End Get
            Set(ByVal value As Decimal)
                ' The literal "CNumeric9", the property name and CNumeric9FieldName must all stay
                ' equal.
                SetPropertyValue("CNumeric9", fCNumeric9, value)
            End Set
        End Property
        ''' <summary>
        ''' AfterConstruction sets only the key, so this decimal, like every other, starts at 0 on a
        ''' new consultation.
        ''' </summary>
        Private fCNumeric10 As Decimal
        Public Property CNumeric10() As Decimal
            Get
                Return fCNumeric10
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric10", fCNumeric10, value)
            End Set
        End Property
        ''' <summary>
        ''' Because TextFieldsAreEmpty skips the decimals, code that needs to know nothing was
        ''' entered at all has to check this bank separately.
        ''' </summary>
        Private fCNumeric11 As Decimal
        Public Property CNumeric11() As Decimal
            Get
                Return fCNumeric11
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric11", fCNumeric11, value)
            End Set
        End Property
        ''' <summary>
        ''' 1.5 and 1.50 compare equal as Decimal values although they carry different scales, so
        ''' equality tests on this column ignore trailing zeros.
        ''' </summary>
        Private fCNumeric12 As Decimal
        Public Property CNumeric12() As Decimal
            Get
                Return fCNumeric12
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric12", fCNumeric12, value)
            End Set
        End Property
        ''' <summary>
        ''' Number 13 exists in all three banks; CText13, this decimal and CBool13 are separate
        ''' columns with no link in this class.
        ''' </summary>
        Private fCNumeric13 As Decimal
        Public Property CNumeric13() As Decimal
            Get
                Return fCNumeric13
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric13", fCNumeric13, value)
            End Set
        End Property
        Private fCNumeric14 As Decimal
        Public Property CNumeric14() As Decimal
            Get
                ' Plain read of fCNumeric14; a freshly built consultation returns 0.
                Return fCNumeric14
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric14", fCNumeric14, value)
            End Set
        End Property
        ''' <summary>
        ''' Criteria through Fields.CNumeric15 can use Between, which includes both ends: Between 10
        ''' and 20 matches 10 and 20.
        ''' </summary>
        Private fCNumeric15 As Decimal
        Public Property CNumeric15() As Decimal
            Get
                Return fCNumeric15
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric15", fCNumeric15, value)
            End Set
        End Property
        ''' <summary>
        ''' A value type, so Nothing cannot be stored; assigning Nothing in VB gives this property
        ''' 0.
        ''' </summary>
        Private fCNumeric16 As Decimal
        Public Property CNumeric16() As Decimal
            Get
                Return fCNumeric16
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric16", fCNumeric16, value)
            End Set
        End Property
        Private fCNumeric17 As Decimal
        Public Property CNumeric17() As Decimal
            Get
                Return fCNumeric17
            End Get
            Set(ByVal value As Decimal)
                ' Goes through SetPropertyValue so the session registers the change; writing
                ' fCNumeric17 directly would bypass that notification.
                SetPropertyValue("CNumeric17", fCNumeric17, value)
            End Set
        End Property
        ''' <summary>
        ''' Part of the bank TextFieldsAreEmpty never visits, so entering 7 here does not change
        ''' what that property returns.
        ''' </summary>
        Private fCNumeric18 As Decimal
        Public Property CNumeric18() As Decimal
            Get
                Return fCNumeric18
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric18", fCNumeric18, value)
            End Set
        End Property
        ''' <summary>
        ''' Decimal names run from CNumeric1 to CNumeric70 without gaps, so a loop building
        ''' "CNumeric" &amp; i for i = 1 To 70 reaches every one, this one on pass 19.
        ''' </summary>
        Private fCNumeric19 As Decimal
        Public Property CNumeric19() As Decimal
            Get
                Return fCNumeric19
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric19", fCNumeric19, value)
            End Set
        End Property
        ''' <summary>
        ''' Twentieth of 70 decimals; 50 more follow in this bank.
        ''' </summary>
        Private fCNumeric20 As Decimal
        Public Property CNumeric20() As Decimal
            Get
                Return fCNumeric20
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric20", fCNumeric20, value)
            End Set
        End Property
        Private fCNumeric21 As Decimal
        Public Property CNumeric21() As Decimal
            Get
                ' No conversion on read; the value comes back exactly as last assigned or loaded.
                Return fCNumeric21
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric21", fCNumeric21, value)
            End Set
        End Property
        ''' <summary>
        ''' Shares its number with CText22 and CBool22, but setting this decimal leaves both of
        ''' those untouched.
        ''' </summary>
        Private fCNumeric22 As Decimal
        Public Property CNumeric22() As Decimal
            Get
                Return fCNumeric22
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric22", fCNumeric22, value)
            End Set
        End Property
        Private fCNumeric23 As Decimal
        Public Property CNumeric23() As Decimal
            Get
                Return fCNumeric23
            End Get
            Set(ByVal value As Decimal)
                ' Assigning the value already held, say 4 over 4, leaves the column as it was.
                SetPropertyValue("CNumeric23", fCNumeric23, value)
            End Set
        End Property
        ''' <summary>
        ''' A reading of 0 here is ambiguous because of the type: an untouched column and an
        ''' explicit zero store the same value.
        ''' </summary>
        Private fCNumeric24 As Decimal
        Public Property CNumeric24() As Decimal
            Get
                Return fCNumeric24
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric24", fCNumeric24, value)
            End Set
        End Property
        ''' <summary>
        ''' No code in this class groups, totals or validates the decimals together; each column,
        ''' this one included, stands alone.
        ''' </summary>
        Private fCNumeric25 As Decimal
        Public Property CNumeric25() As Decimal
            Get
                Return fCNumeric25
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric25", fCNumeric25, value)
            End Set
        End Property
        ''' <summary>
        ''' Not part of the emptiness check, so 26.0 here on a consultation with blank notes keeps
        ''' TextFieldsAreEmpty at True.
        ''' </summary>
        Private fCNumeric26 As Decimal
        Public Property CNumeric26() As Decimal
            Get
                Return fCNumeric26
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric26", fCNumeric26, value)
            End Set
        End Property
        Private fCNumeric27 As Decimal
        Public Property CNumeric27() As Decimal
            Get
                Return fCNumeric27
            End Get
            Set(ByVal value As Decimal)
                ' Reported under "CNumeric27". A slip such as "CNumeric72" would name a member
                ' that does not exist, since the decimal bank stops at 70.
                SetPropertyValue("CNumeric27", fCNumeric27, value)
            End Set
        End Property
        ''' <summary>
        ''' Numbers 1 to 65, this one included, have a memo, a decimal and a tick column.
        ''' </summary>
        Private fCNumeric28 As Decimal
        Public Property CNumeric28() As Decimal
            Get
                Return fCNumeric28
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric28", fCNumeric28, value)
            End Set
        End Property
        ''' <summary>
        ''' Comparisons through Fields.CNumeric29 are numeric, so 9 sorts below 10, unlike in a text
        ''' comparison.
        ''' </summary>
        Private fCNumeric29 As Decimal
        Public Property CNumeric29() As Decimal
            Get
                Return fCNumeric29
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric29", fCNumeric29, value)
            End Set
        End Property
        ''' <summary>
        ''' Thirtieth decimal; like the others it carries no mapping attribute, so XPO applies its
        ''' default decimal mapping.
        ''' </summary>
        Private fCNumeric30 As Decimal
        Public Property CNumeric30() As Decimal
            Get
                Return fCNumeric30
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric30", fCNumeric30, value)
            End Set
        End Property
        Private fCNumeric31 As Decimal
        Public Property CNumeric31() As Decimal
            Get
                ' Reads fCNumeric31: loaded rows return the stored value, and new ones return 0.
                Return fCNumeric31
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric31", fCNumeric31, value)
            End Set
        End Property
        ''' <summary>
        ''' Writing a value here changes this column only; no other member in this class reacts to
        ''' it.
        ''' </summary>
        Private fCNumeric32 As Decimal
        Public Property CNumeric32() As Decimal
            Get
                Return fCNumeric32
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric32", fCNumeric32, value)
            End Set
        End Property
        Private fCNumeric33 As Decimal
        Public Property CNumeric33() As Decimal
            Get
                Return fCNumeric33
            End Get
            Set(ByVal value As Decimal)
                ' Every decimal setter passes its own name as a literal, and this one must keep
                ' "CNumeric33".
                SetPropertyValue("CNumeric33", fCNumeric33, value)
            End Set
        End Property
        ''' <summary>
        ''' Decimal arithmetic on values from this column raises an OverflowException, rather than
        ''' wrapping around, when a result exceeds the type's range.
        ''' </summary>
        Private fCNumeric34 As Decimal
        Public Property CNumeric34() As Decimal
            Get
                Return fCNumeric34
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric34", fCNumeric34, value)
            End Set
        End Property
        ''' <summary>
        ''' Halfway point of the 70 decimals, with 35 before it and 35 after.
        ''' </summary>
        Private fCNumeric35 As Decimal
        Public Property CNumeric35() As Decimal
            Get
                Return fCNumeric35
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric35", fCNumeric35, value)
            End Set
        End Property
        ''' <summary>
        ''' Ignored by TextFieldsAreEmpty, which reads only the CText names; a value of 36 here
        ''' leaves that result unchanged.
        ''' </summary>
        Private fCNumeric36 As Decimal
        Public Property CNumeric36() As Decimal
            Get
                Return fCNumeric36
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric36", fCNumeric36, value)
            End Set
        End Property
        Private fCNumeric37 As Decimal
        Public Property CNumeric37() As Decimal
            Get
                ' Returns fCNumeric37 unchanged; the getter holds no logic, so reading it never
                ' marks the object as modified.
                Return fCNumeric37
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric37", fCNumeric37, value)
            End Set
        End Property
        ''' <summary>
        ''' Shares 38 with CText38 and CBool38; no code in this class keeps the three consistent.
        ''' </summary>
        Private fCNumeric38 As Decimal
        Public Property CNumeric38() As Decimal
            Get
                Return fCNumeric38
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric38", fCNumeric38, value)
            End Set
        End Property
        Private fCNumeric39 As Decimal
        Public Property CNumeric39() As Decimal
            Get
                Return fCNumeric39
            End Get
            Set(ByVal value As Decimal)
                ' Assigning through the property is the tracked path, and the literal "CNumeric39"
                ' identifies the column in the change.
                SetPropertyValue("CNumeric39", fCNumeric39, value)
            End Set
        End Property
        ''' <summary>
        ''' Fields.CNumeric40 = 0 finds both untouched rows and rows where 0 was entered.
        ''' </summary>
        Private fCNumeric40 As Decimal
        Public Property CNumeric40() As Decimal
            Get
                Return fCNumeric40
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric40", fCNumeric40, value)
            End Set
        End Property
        ''' <summary>
        ''' Decimal rather than Double, so a value such as 0.1 is held without binary rounding
        ''' error.
        ''' </summary>
        Private fCNumeric41 As Decimal
        Public Property CNumeric41() As Decimal
            Get
                Return fCNumeric41
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric41", fCNumeric41, value)
            End Set
        End Property
        ''' <summary>
        ''' Number 42 lies in the range 1 to 65, where all three banks have a member.
        ''' </summary>
        Private fCNumeric42 As Decimal
        Public Property CNumeric42() As Decimal
            Get
                Return fCNumeric42
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric42", fCNumeric42, value)
            End Set
        End Property
        Private fCNumeric43 As Decimal
        Public Property CNumeric43() As Decimal
            Get
                Return fCNumeric43
            End Get
            Set(ByVal value As Decimal)
                ' The change is reported as "CNumeric43"; XPO uses that name to tie the change to
                ' this member.
                SetPropertyValue("CNumeric43", fCNumeric43, value)
            End Set
        End Property
        ''' <summary>
        ''' No range check on input: 44, -44 and fractions are all stored as given.
        ''' </summary>
        Private fCNumeric44 As Decimal
        Public Property CNumeric44() As Decimal
            Get
                Return fCNumeric44
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric44", fCNumeric44, value)
            End Set
        End Property
        ''' <summary>
        ''' Not part of the text check; with every memo empty and 45.5 here, TextFieldsAreEmpty
        ''' still returns True.
        ''' </summary>
        Private fCNumeric45 As Decimal
        Public Property CNumeric45() As Decimal
            Get
                Return fCNumeric45
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric45", fCNumeric45, value)
            End Set
        End Property
        Private fCNumeric46 As Decimal
        Public Property CNumeric46() As Decimal
            Get
                ' Plain read: a consultation loaded from the database returns the column value,
                ' and a new one returns 0.
                Return fCNumeric46
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric46", fCNumeric46, value)
            End Set
        End Property
        ''' <summary>
        ''' Any loop over the bank builds this name as "CNumeric" &amp; 47, so renaming it would
        ''' break such lookups at run time.
        ''' </summary>
        Private fCNumeric47 As Decimal
        Public Property CNumeric47() As Decimal
            Get
                Return fCNumeric47
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric47", fCNumeric47, value)
            End Set
        End Property
        ''' <summary>
        ''' Forty-eighth of 70; 22 decimals follow.
        ''' </summary>
        Private fCNumeric48 As Decimal
        Public Property CNumeric48() As Decimal
            Get
                Return fCNumeric48
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric48", fCNumeric48, value)
            End Set
        End Property
        Private fCNumeric49 As Decimal
        Public Property CNumeric49() As Decimal
            Get
                Return fCNumeric49
            End Get
            Set(ByVal value As Decimal)
                ' Assigning Nothing from VB sets 0 here, which cannot be told apart from an
                ' explicit 0.
                SetPropertyValue("CNumeric49", fCNumeric49, value)
            End Set
        End Property
        ''' <summary>
        ''' Fiftieth decimal; a criterion such as Fields.CNumeric50 &lt;&gt; 0 lists consultations
        ''' where something non-zero was entered.
        ''' </summary>
        Private fCNumeric50 As Decimal
        Public Property CNumeric50() As Decimal
            Get
                Return fCNumeric50
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric50", fCNumeric50, value)
            End Set
        End Property
        ''' <summary>
        ''' Independent of CText51 and CBool51, although all three share the number.
        ''' </summary>
        Private fCNumeric51 As Decimal
        Public Property CNumeric51() As Decimal
            Get
                Return fCNumeric51
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric51", fCNumeric51, value)
            End Set
        End Property
        ''' <summary>
        ''' Scale survives in memory: 2.50 prints as "2.50" and 2.5 as "2.5", although the two
        ''' compare equal.
        ''' </summary>
        Private fCNumeric52 As Decimal
        Public Property CNumeric52() As Decimal
            Get
                Return fCNumeric52
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric52", fCNumeric52, value)
            End Set
        End Property
        Private fCNumeric53 As Decimal
        Public Property CNumeric53() As Decimal
            Get
                Return fCNumeric53
            End Get
            Set(ByVal value As Decimal)
                ' Reported under "CNumeric53"; the CNumeric53FieldName constant carries the same
                ' text for criteria.
                SetPropertyValue("CNumeric53", fCNumeric53, value)
            End Set
        End Property
        ''' <summary>
        ''' TextFieldsAreEmpty never reads this column, so a consultation holding only numbers
        ''' counts as having empty text.
        ''' </summary>
        Private fCNumeric54 As Decimal
        Public Property CNumeric54() As Decimal
            Get
                Return fCNumeric54
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric54", fCNumeric54, value)
            End Set
        End Property
        ''' <summary>
        ''' Fifty-fifth decimal; 15 more follow.
        ''' </summary>
        Private fCNumeric55 As Decimal
        Public Property CNumeric55() As Decimal
            Get
                Return fCNumeric55
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric55", fCNumeric55, value)
            End Set
        End Property
        Private fCNumeric56 As Decimal
        Public Property CNumeric56() As Decimal
            Get
                ' Returns the backing field with no computation.
                Return fCNumeric56
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric56", fCNumeric56, value)
            End Set
        End Property
        ''' <summary>
        ''' Number 57 still has partners in both other banks, CText57 and CBool57.
        ''' </summary>
        Private fCNumeric57 As Decimal
        Public Property CNumeric57() As Decimal
            Get
                Return fCNumeric57
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric57", fCNumeric57, value)
            End Set
        End Property
        ''' <summary>
        ''' Like every decimal here it is non-nullable, so there is no way to record "unknown"
        ''' separately from 0.
        ''' </summary>
        Private fCNumeric58 As Decimal
        Public Property CNumeric58() As Decimal
            Get
                Return fCNumeric58
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric58", fCNumeric58, value)
            End Set
        End Property
        Private fCNumeric59 As Decimal
        Public Property CNumeric59() As Decimal
            Get
                Return fCNumeric59
            End Get
            Set(ByVal value As Decimal)
                ' Tracked write through SetPropertyValue under "CNumeric59".
                SetPropertyValue("CNumeric59", fCNumeric59, value)
            End Set
        End Property
        ''' <summary>
        ''' Sixtieth decimal; Fields.CNumeric60 &gt; 100 would select consultations with a value
        ''' above 100 here.
        ''' </summary>
        Private fCNumeric60 As Decimal
        Public Property CNumeric60() As Decimal
            Get
                Return fCNumeric60
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric60", fCNumeric60, value)
            End Set
        End Property
        ''' <summary>
        ''' Not checked by TextFieldsAreEmpty, so 61 here with blank notes still reads as empty
        ''' text.
        ''' </summary>
        Private fCNumeric61 As Decimal
        Public Property CNumeric61() As Decimal
            Get
                Return fCNumeric61
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric61", fCNumeric61, value)
            End Set
        End Property
        ''' <summary>
        ''' Part of the 1 to 65 range shared with memos and ticks.
        ''' </summary>
        Private fCNumeric62 As Decimal
        Public Property CNumeric62() As Decimal
            Get
                Return fCNumeric62
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric62", fCNumeric62, value)
            End Set
        End Property
        Private fCNumeric63 As Decimal
        Public Property CNumeric63() As Decimal
            Get
                Return fCNumeric63
            End Get
            Set(ByVal value As Decimal)
                ' The name literal "CNumeric63" must match; a mismatch would attribute the change
                ' to another member or to none.
                SetPropertyValue("CNumeric63", fCNumeric63, value)
            End Set
        End Property
        ''' <summary>
        ''' Sixty-fourth of 70; six remain.
        ''' </summary>
        Private fCNumeric64 As Decimal
        Public Property CNumeric64() As Decimal
            Get
                Return fCNumeric64
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric64", fCNumeric64, value)
            End Set
        End Property
        ''' <summary>
        ''' The last number that all three banks share: CText65, this decimal and CBool65.
        ''' </summary>
        Private fCNumeric65 As Decimal
        Public Property CNumeric65() As Decimal
            Get
                Return fCNumeric65
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric65", fCNumeric65, value)
            End Set
        End Property
        ''' <summary>
        ''' First decimal with no memo partner: there is no CText66, so only this column and CBool66
        ''' carry number 66.
        ''' </summary>
        Private fCNumeric66 As Decimal
        Public Property CNumeric66() As Decimal
            Get
                Return fCNumeric66
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric66", fCNumeric66, value)
            End Set
        End Property
        ''' <summary>
        ''' Number 67 exists as a decimal and a tick only, because the memo bank ended at 65.
        ''' </summary>
        Private fCNumeric67 As Decimal
        Public Property CNumeric67() As Decimal
            Get
                Return fCNumeric67
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric67", fCNumeric67, value)
            End Set
        End Property
        Private fCNumeric68 As Decimal
        Public Property CNumeric68() As Decimal
            Get
                Return fCNumeric68
            End Get
            Set(ByVal value As Decimal)
                ' Reported as "CNumeric68"; like the others, it must match the property name.
                SetPropertyValue("CNumeric68", fCNumeric68, value)
            End Set
        End Property
        ''' <summary>
        ''' Second-to-last decimal; CBool69 is its only partner by number.
        ''' </summary>
        Private fCNumeric69 As Decimal
        Public Property CNumeric69() As Decimal
            Get
                Return fCNumeric69
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric69", fCNumeric69, value)
            End Set
        End Property
        ''' <summary>
        ''' Last decimal: a loop over "CNumeric" &amp; i must stop at 70, and from 71 on only the
        ''' tick columns continue.
        ''' </summary>
        Private fCNumeric70 As Decimal
        Public Property CNumeric70() As Decimal
            Get
                Return fCNumeric70
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("CNumeric70", fCNumeric70, value)
            End Set
        End Property
        ''' <summary>
        ''' First of 140 ticks. Boolean has no third state, so a new consultation starts with False
        ''' here.
        ''' </summary>
        Private fCBool1 As Boolean
        Public Property CBool1() As Boolean
            Get
                Return fCBool1
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool1", fCBool1, value)
            End Set
        End Property
        ''' <summary>
        ''' TextFieldsAreEmpty does not read ticks, so True here with blank notes still lets it
        ''' return True.
        ''' </summary>
        Private fCBool2 As Boolean
        Public Property CBool2() As Boolean
            Get
                Return fCBool2
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool2", fCBool2, value)
            End Set
        End Property
        Private fCBool3 As Boolean
        Public Property CBool3() As Boolean
            Get
                Return fCBool3
            End Get
            Set(ByVal value As Boolean)
                ' Reported under "CBool3"; the text must match both the property name and
                ' CBool3FieldName.
                SetPropertyValue("CBool3", fCBool3, value)
            End Set
        End Property
        ''' <summary>
        ''' Fields.CBool4 = True selects consultations that have this box set.
        ''' </summary>
        Private fCBool4 As Boolean
        Public Property CBool4() As Boolean
            Get
                Return fCBool4
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool4", fCBool4, value)
            End Set
        End Property
        ''' <summary>
        ''' Shares number 5 with CText5 and CNumeric5; all three are separate columns.
        ''' </summary>
        Private fCBool5 As Boolean
        Public Property CBool5() As Boolean
            Get
                Return fCBool5
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool5", fCBool5, value)
            End Set
        End Property
        Private fCBool6 As Boolean
        Public Property CBool6() As Boolean
            Get
                ' Returns the stored flag as is.
                Return fCBool6
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool6", fCBool6, value)
            End Set
        End Property
        ''' <summary>
        ''' Assigning Nothing from VB gives False, the same as leaving the tick unset.
        ''' </summary>
        Private fCBool7 As Boolean
        Public Property CBool7() As Boolean
            Get
                Return fCBool7
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool7", fCBool7, value)
            End Set
        End Property
        ''' <summary>
        ''' Number 8 of 140; 132 ticks follow.
        ''' </summary>
        Private fCBool8 As Boolean
        Public Property CBool8() As Boolean
            Get
                Return fCBool8
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool8", fCBool8, value)
            End Set
        End Property
        Private fCBool9 As Boolean
        Public Property CBool9() As Boolean
            Get
                Return fCBool9
            End Get
            Set(ByVal value As Boolean)
                ' Tracked write through SetPropertyValue; assigning fCBool9 directly would bypass
                ' the change notification.
                SetPropertyValue("CBool9", fCBool9, value)
            End Set
        End Property
        ''' <summary>
        ''' Not part of the emptiness check, so ticking this box alone never makes
        ''' TextFieldsAreEmpty False.
        ''' </summary>
        Private fCBool10 As Boolean
        Public Property CBool10() As Boolean
            Get
                Return fCBool10
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool10", fCBool10, value)
            End Set
        End Property
        ''' <summary>
        ''' Fields.CBool11 = False matches both rows where the box was cleared and rows where it was
        ''' never set.
        ''' </summary>
        Private fCBool11 As Boolean
        Public Property CBool11() As Boolean
            Get
                Return fCBool11
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool11", fCBool11, value)
            End Set
        End Property
        ''' <summary>
        ''' In the 1 to 65 range, so CText12 and CNumeric12 share its number.
        ''' </summary>
        Private fCBool12 As Boolean
        Public Property CBool12() As Boolean
            Get
                Return fCBool12
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool12", fCBool12, value)
            End Set
        End Property
        Private fCBool13 As Boolean
        Public Property CBool13() As Boolean
            Get
                Return fCBool13
            End Get
            Set(ByVal value As Boolean)
                ' Name literal "CBool13"; a slip such as "CBool31" would report the change against
                ' a different tick.
                SetPropertyValue("CBool13", fCBool13, value)
            End Set
        End Property
        ''' <summary>
        ''' Two states only, so a tick cannot record "not asked" apart from False.
        ''' </summary>
        Private fCBool14 As Boolean
        Public Property CBool14() As Boolean
            Get
                Return fCBool14
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool14", fCBool14, value)
            End Set
        End Property
        ''' <summary>
        ''' AfterConstruction does not touch this tick, so new objects hold False.
        ''' </summary>
        Private fCBool15 As Boolean
        Public Property CBool15() As Boolean
            Get
                Return fCBool15
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool15", fCBool15, value)
            End Set
        End Property
        Private fCBool16 As Boolean
        Public Property CBool16() As Boolean
            Get
                ' Plain read of fCBool16.
                Return fCBool16
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool16", fCBool16, value)
            End Set
        End Property
        ''' <summary>
        ''' Names are built as "CBool" &amp; n with no gaps from 1 to 140; this one is n = 17.
        ''' </summary>
        Private fCBool17 As Boolean
        Public Property CBool17() As Boolean
            Get
                Return fCBool17
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool17", fCBool17, value)
            End Set
        End Property
        ''' <summary>
        ''' Setting it True on a consultation with blank notes leaves TextFieldsAreEmpty at True.
        ''' </summary>
        Private fCBool18 As Boolean
        Public Property CBool18() As Boolean
            Get
                Return fCBool18
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool18", fCBool18, value)
            End Set
        End Property
        Private fCBool19 As Boolean
        Public Property CBool19() As Boolean
            Get
                Return fCBool19
            End Get
            Set(ByVal value As Boolean)
                ' Reported under "CBool19"; the matching FieldName constant holds the same text.
                SetPropertyValue("CBool19", fCBool19, value)
            End Set
        End Property
        ''' <summary>
        ''' Twentieth of 140; 120 remain.
        ''' </summary>
        Private fCBool20 As Boolean
        Public Property CBool20() As Boolean
            Get
                Return fCBool20
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool20", fCBool20, value)
            End Set
        End Property
        ''' <summary>
        ''' A criterion comparing Fields.CBool21 = True, joined with And to the same test on other
        ''' ticks, finds rows where several boxes are all set.
        ''' </summary>
        Private fCBool21 As Boolean
        Public Property CBool21() As Boolean
            Get
                Return fCBool21
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool21", fCBool21, value)
            End Set
        End Property
        ''' <summary>
        ''' Shares 22 with a memo and a decimal, but setting this tick leaves both unchanged.
        ''' </summary>
        Private fCBool22 As Boolean
        Public Property CBool22() As Boolean
            Get
                Return fCBool22
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool22", fCBool22, value)
            End Set
        End Property
        Private fCBool23 As Boolean
        Public Property CBool23() As Boolean
            Get
                Return fCBool23
            End Get
            Set(ByVal value As Boolean)
                ' Assigning True when True is already held leaves the column unchanged.
                SetPropertyValue("CBool23", fCBool23, value)
            End Set
        End Property
        ''' <summary>
        ''' Default False for new consultations, because only the key is assigned on construction.
        ''' </summary>
        Private fCBool24 As Boolean
        Public Property CBool24() As Boolean
            Get
                Return fCBool24
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool24", fCBool24, value)
            End Set
        End Property
        ''' <summary>
        ''' Twenty-fifth tick; 115 follow.
        ''' </summary>
        Private fCBool25 As Boolean
        Public Property CBool25() As Boolean
            Get
                Return fCBool25
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool25", fCBool25, value)
            End Set
        End Property
        Private fCBool26 As Boolean
        Public Property CBool26() As Boolean
            Get
                ' Returns fCBool26 with no side effect.
                Return fCBool26
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool26", fCBool26, value)
            End Set
        End Property
        ''' <summary>
        ''' Ignored by TextFieldsAreEmpty, which reads only memo names.
        ''' </summary>
        Private fCBool27 As Boolean
        Public Property CBool27() As Boolean
            Get
                Return fCBool27
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool27", fCBool27, value)
            End Set
        End Property
        ''' <summary>
        ''' Fields.CBool28 gives a Boolean operand that can be compared with True or False in a
        ''' criterion.
        ''' </summary>
        Private fCBool28 As Boolean
        Public Property CBool28() As Boolean
            Get
                Return fCBool28
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool28", fCBool28, value)
            End Set
        End Property
        Private fCBool29 As Boolean
        Public Property CBool29() As Boolean
            Get
                Return fCBool29
            End Get
            Set(ByVal value As Boolean)
                ' Tracked under "CBool29"; change notifications name this member by that literal.
                SetPropertyValue("CBool29", fCBool29, value)
            End Set
        End Property
        ''' <summary>
        ''' Thirtieth tick; its number is shared with CText30 and CNumeric30.
        ''' </summary>
        Private fCBool30 As Boolean
        Public Property CBool30() As Boolean
            Get
                Return fCBool30
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool30", fCBool30, value)
            End Set
        End Property
        ''' <summary>
        ''' Nothing assigned from VB becomes False here.
        ''' </summary>
        Private fCBool31 As Boolean
        Public Property CBool31() As Boolean
            Get
                Return fCBool31
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool31", fCBool31, value)
            End Set
        End Property
        ''' <summary>
        ''' Thirty-second of 140; 108 remain.
        ''' </summary>
        Private fCBool32 As Boolean
        Public Property CBool32() As Boolean
            Get
                Return fCBool32
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool32", fCBool32, value)
            End Set
        End Property
        Private fCBool33 As Boolean
        Public Property CBool33() As Boolean
            Get
                Return fCBool33
            End Get
            Set(ByVal value As Boolean)
                ' The literal "CBool33" must match the property and its constant.
                SetPropertyValue("CBool33", fCBool33, value)
            End Set
        End Property
        ''' <summary>
        ''' A ticked box here does not make the consultation's text non-empty for
        ''' TextFieldsAreEmpty.
        ''' </summary>
        Private fCBool34 As Boolean
        Public Property CBool34() As Boolean
            Get
                Return fCBool34
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool34", fCBool34, value)
            End Set
        End Property
        ''' <summary>
        ''' Thirty-fifth tick, a quarter of the way through the 140 by number.
        ''' </summary>
        Private fCBool35 As Boolean
        Public Property CBool35() As Boolean
            Get
                Return fCBool35
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool35", fCBool35, value)
            End Set
        End Property
        Private fCBool36 As Boolean
        Public Property CBool36() As Boolean
            Get
                ' Reads the flag as last set or loaded.
                Return fCBool36
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool36", fCBool36, value)
            End Set
        End Property
        ''' <summary>
        ''' Fields.CBool37 = False also matches untouched rows, since False is the default.
        ''' </summary>
        Private fCBool37 As Boolean
        Public Property CBool37() As Boolean
            Get
                Return fCBool37
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool37", fCBool37, value)
            End Set
        End Property
        ''' <summary>
        ''' Shares its number with CText38 and CNumeric38.
        ''' </summary>
        Private fCBool38 As Boolean
        Public Property CBool38() As Boolean
            Get
                Return fCBool38
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool38", fCBool38, value)
            End Set
        End Property
        Private fCBool39 As Boolean
        Public Property CBool39() As Boolean
            Get
                Return fCBool39
            End Get
            Set(ByVal value As Boolean)
                ' Reported as "CBool39"; change tracking relies on that name.
                SetPropertyValue("CBool39", fCBool39, value)
            End Set
        End Property
        ''' <summary>
        ''' Fortieth tick; 100 more follow.
        ''' </summary>
        Private fCBool40 As Boolean
        Public Property CBool40() As Boolean
            Get
                Return fCBool40
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool40", fCBool40, value)
            End Set
        End Property
        ''' <summary>
        ''' Only True and False are possible; there is no separate unanswered value.
        ''' </summary>
        Private fCBool41 As Boolean
        Public Property CBool41() As Boolean
            Get
                Return fCBool41
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool41", fCBool41, value)
            End Set
        End Property
        ''' <summary>
        ''' New consultations start with False here because AfterConstruction assigns only the key.
        ''' </summary>
        Private fCBool42 As Boolean
        Public Property CBool42() As Boolean
            Get
                Return fCBool42
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool42", fCBool42, value)
            End Set
        End Property
        Private fCBool43 As Boolean
        Public Property CBool43() As Boolean
            Get
                Return fCBool43
            End Get
            Set(ByVal value As Boolean)
                ' Goes through SetPropertyValue so the session sees the change.
                SetPropertyValue("CBool43", fCBool43, value)
            End Set
        End Property
        ''' <summary>
        ''' Not read by the text emptiness check.
        ''' </summary>
        Private fCBool44 As Boolean
        Public Property CBool44() As Boolean
            Get
                Return fCBool44
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool44", fCBool44, value)
            End Set
        End Property
        ''' <summary>
        ''' Number 45 is one of the 65 numbers that all three banks share.
        ''' </summary>
        Private fCBool45 As Boolean
        Public Property CBool45() As Boolean
            Get
                Return fCBool45
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool45", fCBool45, value)
            End Set
        End Property
        Private fCBool46 As Boolean
        Public Property CBool46() As Boolean
            Get
                ' Plain read of fCBool46.
                Return fCBool46
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool46", fCBool46, value)
            End Set
        End Property
        ''' <summary>
        ''' Criteria on Fields.CBool47 compare a Boolean column; no text conversion is involved.
        ''' </summary>
        Private fCBool47 As Boolean
        Public Property CBool47() As Boolean
            Get
                Return fCBool47
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool47", fCBool47, value)
            End Set
        End Property
        ''' <summary>
        ''' Forty-eighth of 140; 92 follow.
        ''' </summary>
        Private fCBool48 As Boolean
        Public Property CBool48() As Boolean
            Get
                Return fCBool48
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool48", fCBool48, value)
            End Set
        End Property
        Private fCBool49 As Boolean
        Public Property CBool49() As Boolean
            Get
                Return fCBool49
            End Get
            Set(ByVal value As Boolean)
                ' The literal "CBool49" ties the change to this member.
                SetPropertyValue("CBool49", fCBool49, value)
            End Set
        End Property
        ''' <summary>
        ''' Fiftieth tick; a loop over "CBool" &amp; i from 1 To 140 reaches it on pass 50.
        ''' </summary>
        Private fCBool50 As Boolean
        Public Property CBool50() As Boolean
            Get
                Return fCBool50
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool50", fCBool50, value)
            End Set
        End Property
        ''' <summary>
        ''' Ticking this box alone leaves TextFieldsAreEmpty True.
        ''' </summary>
        Private fCBool51 As Boolean
        Public Property CBool51() As Boolean
            Get
                Return fCBool51
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool51", fCBool51, value)
            End Set
        End Property
        ''' <summary>
        ''' Default False, so a stored False cannot be told apart from one never set.
        ''' </summary>
        Private fCBool52 As Boolean
        Public Property CBool52() As Boolean
            Get
                Return fCBool52
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool52", fCBool52, value)
            End Set
        End Property
        Private fCBool53 As Boolean
        Public Property CBool53() As Boolean
            Get
                Return fCBool53
            End Get
            Set(ByVal value As Boolean)
                ' Reported under "CBool53"; CBool53FieldName carries the same text.
                SetPropertyValue("CBool53", fCBool53, value)
            End Set
        End Property
        ''' <summary>
        ''' Shares 54 with CText54 and CNumeric54, with no link between the values.
        ''' </summary>
        Private fCBool54 As Boolean
        Public Property CBool54() As Boolean
            Get
                Return fCBool54
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool54", fCBool54, value)
            End Set
        End Property
        ''' <summary>
        ''' Fifty-fifth tick; 85 remain.
        ''' </summary>
        Private fCBool55 As Boolean
        Public Property CBool55() As Boolean
            Get
                Return fCBool55
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool55", fCBool55, value)
            End Set
        End Property
        Private fCBool56 As Boolean
        Public Property CBool56() As Boolean
            Get
                ' Returns fCBool56 directly.
                Return fCBool56
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool56", fCBool56, value)
            End Set
        End Property
        ''' <summary>
        ''' Fields.CBool57 = True finds consultations with this box ticked.
        ''' </summary>
        Private fCBool57 As Boolean
        Public Property CBool57() As Boolean
            Get
                Return fCBool57
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool57", fCBool57, value)
            End Set
        End Property
        ''' <summary>
        ''' Number 58 lies within the range where memo, decimal and tick all exist.
        ''' </summary>
        Private fCBool58 As Boolean
        Public Property CBool58() As Boolean
            Get
                Return fCBool58
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool58", fCBool58, value)
            End Set
        End Property
        Private fCBool59 As Boolean
        Public Property CBool59() As Boolean
            Get
                Return fCBool59
            End Get
            Set(ByVal value As Boolean)
                ' Assigning the value already held does not alter the column.
                SetPropertyValue("CBool59", fCBool59, value)
            End Set
        End Property
        ''' <summary>
        ''' Sixtieth of 140; 80 follow.
        ''' </summary>
        Private fCBool60 As Boolean
        Public Property CBool60() As Boolean
            Get
                Return fCBool60
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool60", fCBool60, value)
            End Set
        End Property
        ''' <summary>
        ''' Not scanned by TextFieldsAreEmpty.
        ''' </summary>
        Private fCBool61 As Boolean
        Public Property CBool61() As Boolean
            Get
                Return fCBool61
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool61", fCBool61, value)
            End Set
        End Property
        ''' <summary>
        ''' Assigning Nothing from VB sets False.
        ''' </summary>
        Private fCBool62 As Boolean
        Public Property CBool62() As Boolean
            Get
                Return fCBool62
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool62", fCBool62, value)
            End Set
        End Property
        Private fCBool63 As Boolean
        Public Property CBool63() As Boolean
            Get
                Return fCBool63
            End Get
            Set(ByVal value As Boolean)
                ' The literal "CBool63" must stay equal to the property name.
                SetPropertyValue("CBool63", fCBool63, value)
            End Set
        End Property
        ''' <summary>
        ''' Sixty-fourth tick; CText64 and CNumeric64 share the number.
        ''' </summary>
        Private fCBool64 As Boolean
        Public Property CBool64() As Boolean
            Get
                Return fCBool64
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool64", fCBool64, value)
            End Set
        End Property
        ''' <summary>
        ''' The last tick number shared with the memo bank, since CText65 is the final memo.
        ''' </summary>
        Private fCBool65 As Boolean
        Public Property CBool65() As Boolean
            Get
                Return fCBool65
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool65", fCBool65, value)
            End Set
        End Property
        ''' <summary>
        ''' First tick with no memo partner: only CNumeric66 shares number 66.
        ''' </summary>
        Private fCBool66 As Boolean
        Public Property CBool66() As Boolean
            Get
                Return fCBool66
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool66", fCBool66, value)
            End Set
        End Property
        ''' <summary>
        ''' Number 67 is shared with a decimal only.
        ''' </summary>
        Private fCBool67 As Boolean
        Public Property CBool67() As Boolean
            Get
                Return fCBool67
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool67", fCBool67, value)
            End Set
        End Property
        Private fCBool68 As Boolean
        Public Property CBool68() As Boolean
            Get
                ' Plain read of fCBool68.
                Return fCBool68
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool68", fCBool68, value)
            End Set
        End Property
        ''' <summary>
        ''' Shares 69 with CNumeric69; there is no CText69.
        ''' </summary>
        Private fCBool69 As Boolean
        Public Property CBool69() As Boolean
            Get
                Return fCBool69
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool69", fCBool69, value)
            End Set
        End Property
        ''' <summary>
        ''' The last tick with any partner: CNumeric70 ends the decimal bank, so numbers 71 to 140
        ''' are ticks alone.
        ''' </summary>
        Private fCBool70 As Boolean
        Public Property CBool70() As Boolean
            Get
                Return fCBool70
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool70", fCBool70, value)
            End Set
        End Property
        ''' <summary>
        ''' First tick with no partner in either of the other banks.
        ''' </summary>
        Private fCBool71 As Boolean
        Public Property CBool71() As Boolean
            Get
                Return fCBool71
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool71", fCBool71, value)
            End Set
        End Property
        ''' <summary>
        ''' Number 72 exists only as a tick.
        ''' </summary>
        Private fCBool72 As Boolean
        Public Property CBool72() As Boolean
            Get
                Return fCBool72
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool72", fCBool72, value)
            End Set
        End Property
        Private fCBool73 As Boolean
        Public Property CBool73() As Boolean
            Get
                Return fCBool73
            End Get
            Set(ByVal value As Boolean)
                ' Reported under "CBool73"; a typo such as "CBool37" would send the change to a
                ' different tick.
                SetPropertyValue("CBool73", fCBool73, value)
            End Set
        End Property
        ''' <summary>
        ''' Default False on new consultations.
        ''' </summary>
        Private fCBool74 As Boolean
        Public Property CBool74() As Boolean
            Get
                Return fCBool74
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool74", fCBool74, value)
            End Set
        End Property
        ''' <summary>
        ''' Seventy-fifth of 140; 65 follow, as many as there are memos.
        ''' </summary>
        Private fCBool75 As Boolean
        Public Property CBool75() As Boolean
            Get
                Return fCBool75
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool75", fCBool75, value)
            End Set
        End Property
        ''' <summary>
        ''' Not part of TextFieldsAreEmpty, so ticking this box leaves that result as it was.
        ''' </summary>
        Private fCBool76 As Boolean
        Public Property CBool76() As Boolean
            Get
                Return fCBool76
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool76", fCBool76, value)
            End Set
        End Property
        Private fCBool77 As Boolean
        Public Property CBool77() As Boolean
            Get
                ' Returns the stored flag.
                Return fCBool77
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool77", fCBool77, value)
            End Set
        End Property
        ''' <summary>
        ''' Fields.CBool78 = True selects rows with this tick; no memo or decimal has number 78.
        ''' </summary>
        Private fCBool78 As Boolean
        Public Property CBool78() As Boolean
            Get
                Return fCBool78
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool78", fCBool78, value)
            End Set
        End Property
        Private fCBool79 As Boolean
        Public Property CBool79() As Boolean
            Get
                Return fCBool79
            End Get
            Set(ByVal value As Boolean)
                ' Tracked write under "CBool79".
                SetPropertyValue("CBool79", fCBool79, value)
            End Set
        End Property
        ''' <summary>
        ''' Eightieth tick; 60 remain.
        ''' </summary>
        Private fCBool80 As Boolean
        Public Property CBool80() As Boolean
            Get
                Return fCBool80
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool80", fCBool80, value)
            End Set
        End Property
        ''' <summary>
        ''' Only two states, with no separate null for "not recorded".
        ''' </summary>
        Private fCBool81 As Boolean
        Public Property CBool81() As Boolean
            Get
                Return fCBool81
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool81", fCBool81, value)
            End Set
        End Property
        ''' <summary>
        ''' Number 82 appears only in the tick bank.
        ''' </summary>
        Private fCBool82 As Boolean
        Public Property CBool82() As Boolean
            Get
                Return fCBool82
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool82", fCBool82, value)
            End Set
        End Property
        Private fCBool83 As Boolean
        Public Property CBool83() As Boolean
            Get
                Return fCBool83
            End Get
            Set(ByVal value As Boolean)
                ' The literal name must match: "CBool83" here and in CBool83FieldName below.
                SetPropertyValue("CBool83", fCBool83, value)
            End Set
        End Property
        ''' <summary>
        ''' Nothing assigned from VB gives False.
        ''' </summary>
        Private fCBool84 As Boolean
        Public Property CBool84() As Boolean
            Get
                Return fCBool84
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool84", fCBool84, value)
            End Set
        End Property
        ''' <summary>
        ''' Eighty-fifth of 140; 55 follow.
        ''' </summary>
        Private fCBool85 As Boolean
        Public Property CBool85() As Boolean
            Get
                Return fCBool85
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool85", fCBool85, value)
            End Set
        End Property
        Private fCBool86 As Boolean
        Public Property CBool86() As Boolean
            Get
                ' Plain read of fCBool86.
                Return fCBool86
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool86", fCBool86, value)
            End Set
        End Property
        ''' <summary>
        ''' Ignored by TextFieldsAreEmpty.
        ''' </summary>
        Private fCBool87 As Boolean
        Public Property CBool87() As Boolean
            Get
                Return fCBool87
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool87", fCBool87, value)
            End Set
        End Property
        ''' <summary>
        ''' Fields.CBool88 = False also counts rows where the box was never ticked, since False is
        ''' the default.
        ''' </summary>
        Private fCBool88 As Boolean
        Public Property CBool88() As Boolean
            Get
                Return fCBool88
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool88", fCBool88, value)
            End Set
        End Property
        Private fCBool89 As Boolean
        Public Property CBool89() As Boolean
            Get
                Return fCBool89
            End Get
            Set(ByVal value As Boolean)
                ' Reported under "CBool89".
                SetPropertyValue("CBool89", fCBool89, value)
            End Set
        End Property
        ''' <summary>
        ''' Ninetieth tick; 50 follow.
        ''' </summary>
        Private fCBool90 As Boolean
        Public Property CBool90() As Boolean
            Get
                Return fCBool90
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool90", fCBool90, value)
            End Set
        End Property
        ''' <summary>
        ''' A tick-only number; no CText91 or CNumeric91 exists.
        ''' </summary>
        Private fCBool91 As Boolean
        Public Property CBool91() As Boolean
            Get
                Return fCBool91
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool91", fCBool91, value)
            End Set
        End Property
        ''' <summary>
        ''' New consultations hold False here until the tick is set.
        ''' </summary>
        Private fCBool92 As Boolean
        Public Property CBool92() As Boolean
            Get
                Return fCBool92
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool92", fCBool92, value)
            End Set
        End Property
        Private fCBool93 As Boolean
        Public Property CBool93() As Boolean
            Get
                Return fCBool93
            End Get
            Set(ByVal value As Boolean)
                ' Assigning the same value again leaves the column as it was.
                SetPropertyValue("CBool93", fCBool93, value)
            End Set
        End Property
        ''' <summary>
        ''' Not read by the text emptiness check.
        ''' </summary>
        Private fCBool94 As Boolean
        Public Property CBool94() As Boolean
            Get
                Return fCBool94
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool94", fCBool94, value)
            End Set
        End Property
        ''' <summary>
        ''' Ninety-fifth tick; 45 remain.
        ''' </summary>
        Private fCBool95 As Boolean
        Public Property CBool95() As Boolean
            Get
                Return fCBool95
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool95", fCBool95, value)
            End Set
        End Property
        Private fCBool96 As Boolean
        Public Property CBool96() As Boolean
            Get
                ' Returns fCBool96 with no side effects.
                Return fCBool96
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool96", fCBool96, value)
            End Set
        End Property
        ''' <summary>
        ''' Reached in criteria as Fields.CBool97; the name is a plain string, resolved when the
        ''' query runs.
        ''' </summary>
        Private fCBool97 As Boolean
        Public Property CBool97() As Boolean
            Get
                Return fCBool97
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool97", fCBool97, value)
            End Set
        End Property
        ''' <summary>
        ''' Number 98 exists only in this bank.
        ''' </summary>
        Private fCBool98 As Boolean
        Public Property CBool98() As Boolean
            Get
                Return fCBool98
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool98", fCBool98, value)
            End Set
        End Property
        Private fCBool99 As Boolean
        Public Property CBool99() As Boolean
            Get
                Return fCBool99
            End Get
            Set(ByVal value As Boolean)
                ' The literal "CBool99" must match the property and its constant.
                SetPropertyValue("CBool99", fCBool99, value)
            End Set
        End Property
        ''' <summary>
        ''' First three-digit tick. As text, "CBool100" sorts before "CBool11", so name lists
        ''' ordered alphabetically do not follow the numbers.
        ''' </summary>
        Private fCBool100 As Boolean
        Public Property CBool100() As Boolean
            Get
                Return fCBool100
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool100", fCBool100, value)
            End Set
        End Property
        ''' <summary>
        ''' A tick-only number, with default False.
        ''' </summary>
        Private fCBool101 As Boolean
        Public Property CBool101() As Boolean
            Get
                Return fCBool101
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool101", fCBool101, value)
            End Set
        End Property
        ''' <summary>
        ''' Not scanned by TextFieldsAreEmpty, so it does not affect whether the notes count as
        ''' empty.
        ''' </summary>
        Private fCBool102 As Boolean
        Public Property CBool102() As Boolean
            Get
                Return fCBool102
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool102", fCBool102, value)
            End Set
        End Property
        Private fCBool103 As Boolean
        Public Property CBool103() As Boolean
            Get
                Return fCBool103
            End Get
            Set(ByVal value As Boolean)
                ' Reported under "CBool103".
                SetPropertyValue("CBool103", fCBool103, value)
            End Set
        End Property
        ''' <summary>
        ''' 104th of 140; 36 follow.
        ''' </summary>
        Private fCBool104 As Boolean
        Public Property CBool104() As Boolean
            Get
                Return fCBool104
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool104", fCBool104, value)
            End Set
        End Property
        ''' <summary>
        ''' Three-quarters of the way through the 140 ticks.
        ''' </summary>
        Private fCBool105 As Boolean
        Public Property CBool105() As Boolean
            Get
                Return fCBool105
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool105", fCBool105, value)
            End Set
        End Property
        Private fCBool106 As Boolean
        Public Property CBool106() As Boolean
            Get
                ' Plain read of fCBool106.
                Return fCBool106
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool106", fCBool106, value)
            End Set
        End Property
        ''' <summary>
        ''' Fields.CBool107 = True finds consultations with this box ticked.
        ''' </summary>
        Private fCBool107 As Boolean
        Public Property CBool107() As Boolean
            Get
                Return fCBool107
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool107", fCBool107, value)
            End Set
        End Property
        ''' <summary>
        ''' Assigning Nothing from VB sets False.
        ''' </summary>
        Private fCBool108 As Boolean
        Public Property CBool108() As Boolean
            Get
                Return fCBool108
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool108", fCBool108, value)
            End Set
        End Property
        Private fCBool109 As Boolean
        Public Property CBool109() As Boolean
            Get
                Return fCBool109
            End Get
            Set(ByVal value As Boolean)
                ' Name literal "CBool109"; a mismatch would misreport the change.
                SetPropertyValue("CBool109", fCBool109, value)
            End Set
        End Property
        ''' <summary>
        ''' 110th tick; 30 remain.
        ''' </summary>
        Private fCBool110 As Boolean
        Public Property CBool110() As Boolean
            Get
                Return fCBool110
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool110", fCBool110, value)
            End Set
        End Property
        ''' <summary>
        ''' A tick-only number: no memo or decimal carries 111.
        ''' </summary>
        Private fCBool111 As Boolean
        Public Property CBool111() As Boolean
            Get
                Return fCBool111
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool111", fCBool111, value)
            End Set
        End Property
        ''' <summary>
        ''' Two states only, so False is both the default and an explicit answer.
        ''' </summary>
        Private fCBool112 As Boolean
        Public Property CBool112() As Boolean
            Get
                Return fCBool112
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool112", fCBool112, value)
            End Set
        End Property
        Private fCBool113 As Boolean
        Public Property CBool113() As Boolean
            Get
                Return fCBool113
            End Get
            Set(ByVal value As Boolean)
                ' Tracked write under "CBool113".
                SetPropertyValue("CBool113", fCBool113, value)
            End Set
        End Property
        ''' <summary>
        ''' Ignored by TextFieldsAreEmpty.
        ''' </summary>
        Private fCBool114 As Boolean
        Public Property CBool114() As Boolean
            Get
                Return fCBool114
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool114", fCBool114, value)
            End Set
        End Property
        ''' <summary>
        ''' 115th of 140; 25 follow.
        ''' </summary>
        Private fCBool115 As Boolean
        Public Property CBool115() As Boolean
            Get
                Return fCBool115
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool115", fCBool115, value)
            End Set
        End Property
        Private fCBool116 As Boolean
        Public Property CBool116() As Boolean
            Get
                ' Returns the stored flag unchanged.
                Return fCBool116
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool116", fCBool116, value)
            End Set
        End Property
        ''' <summary>
        ''' Ticks combine freely in criteria, for example CBool117 = True Or CBool118 = True to find
        ''' rows with either box set.
        ''' </summary>
        Private fCBool117 As Boolean
        Public Property CBool117() As Boolean
            Get
                Return fCBool117
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool117", fCBool117, value)
            End Set
        End Property
        ''' <summary>
        ''' Default False for new consultations.
        ''' </summary>
        Private fCBool118 As Boolean
        Public Property CBool118() As Boolean
            Get
                Return fCBool118
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool118", fCBool118, value)
            End Set
        End Property
        Private fCBool119 As Boolean
        Public Property CBool119() As Boolean
            Get
                Return fCBool119
            End Get
            Set(ByVal value As Boolean)
                ' Reported under "CBool119"; the constant holds the same text.
                SetPropertyValue("CBool119", fCBool119, value)
            End Set
        End Property
        ''' <summary>
        ''' 120th tick; 20 remain.
        ''' </summary>
        Private fCBool120 As Boolean
        Public Property CBool120() As Boolean
            Get
                Return fCBool120
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool120", fCBool120, value)
            End Set
        End Property
        ''' <summary>
        ''' A tick-only number; ticking it alone does not change TextFieldsAreEmpty.
        ''' </summary>
        Private fCBool121 As Boolean
        Public Property CBool121() As Boolean
            Get
                Return fCBool121
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool121", fCBool121, value)
            End Set
        End Property
        ''' <summary>
        ''' Nothing assigned from VB gives False.
        ''' </summary>
        Private fCBool122 As Boolean
        Public Property CBool122() As Boolean
            Get
                Return fCBool122
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool122", fCBool122, value)
            End Set
        End Property
        Private fCBool123 As Boolean
        Public Property CBool123() As Boolean
            Get
                Return fCBool123
            End Get
            Set(ByVal value As Boolean)
                ' Assigning True over True changes nothing.
                SetPropertyValue("CBool123", fCBool123, value)
            End Set
        End Property
        ''' <summary>
        ''' 124th of 140; 16 follow.
        ''' </summary>
        Private fCBool124 As Boolean
        Public Property CBool124() As Boolean
            Get
                Return fCBool124
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool124", fCBool124, value)
            End Set
        End Property
        ''' <summary>
        ''' Fields.CBool125 addresses this column in criteria.
        ''' </summary>
        Private fCBool125 As Boolean
        Public Property CBool125() As Boolean
            Get
                Return fCBool125
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool125", fCBool125, value)
            End Set
        End Property
        Private fCBool126 As Boolean
        Public Property CBool126() As Boolean
            Get
                ' Plain read of fCBool126.
                Return fCBool126
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool126", fCBool126, value)
            End Set
        End Property
        ''' <summary>
        ''' Number 127 appears only among the ticks.
        ''' </summary>
        Private fCBool127 As Boolean
        Public Property CBool127() As Boolean
            Get
                Return fCBool127
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool127", fCBool127, value)
            End Set
        End Property
        ''' <summary>
        ''' No null state, so an unanswered box reads as False.
        ''' </summary>
        Private fCBool128 As Boolean
        Public Property CBool128() As Boolean
            Get
                Return fCBool128
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool128", fCBool128, value)
            End Set
        End Property
        Private fCBool129 As Boolean
        Public Property CBool129() As Boolean
            Get
                Return fCBool129
            End Get
            Set(ByVal value As Boolean)
                ' The literal "CBool129" must match.
                SetPropertyValue("CBool129", fCBool129, value)
            End Set
        End Property
        ''' <summary>
        ''' 130th tick; ten remain.
        ''' </summary>
        Private fCBool130 As Boolean
        Public Property CBool130() As Boolean
            Get
                Return fCBool130
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool130", fCBool130, value)
            End Set
        End Property
        ''' <summary>
        ''' Ignored by the memo emptiness check.
        ''' </summary>
        Private fCBool131 As Boolean
        Public Property CBool131() As Boolean
            Get
                Return fCBool131
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool131", fCBool131, value)
            End Set
        End Property
        ''' <summary>
        ''' Default False for new rows.
        ''' </summary>
        Private fCBool132 As Boolean
        Public Property CBool132() As Boolean
            Get
                Return fCBool132
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool132", fCBool132, value)
            End Set
        End Property
        Private fCBool133 As Boolean
        Public Property CBool133() As Boolean
            Get
                Return fCBool133
            End Get
            Set(ByVal value As Boolean)
                ' Reported under "CBool133".
                SetPropertyValue("CBool133", fCBool133, value)
            End Set
        End Property
        ''' <summary>
        ''' 134th of 140; six follow.
        ''' </summary>
        Private fCBool134 As Boolean
        Public Property CBool134() As Boolean
            Get
                Return fCBool134
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool134", fCBool134, value)
            End Set
        End Property
        ''' <summary>
        ''' A tick-only number, reached in criteria through Fields.CBool135.
        ''' </summary>
        Private fCBool135 As Boolean
        Public Property CBool135() As Boolean
            Get
                Return fCBool135
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool135", fCBool135, value)
            End Set
        End Property
        Private fCBool136 As Boolean
        Public Property CBool136() As Boolean
            Get
                ' Returns fCBool136.
                Return fCBool136
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool136", fCBool136, value)
            End Set
        End Property
        ''' <summary>
        ''' Assigning Nothing from VB sets False.
        ''' </summary>
        Private fCBool137 As Boolean
        Public Property CBool137() As Boolean
            Get
                Return fCBool137
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool137", fCBool137, value)
            End Set
        End Property
        ''' <summary>
        ''' 138th tick; two remain.
        ''' </summary>
        Private fCBool138 As Boolean
        Public Property CBool138() As Boolean
            Get
                Return fCBool138
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool138", fCBool138, value)
            End Set
        End Property
        Private fCBool139 As Boolean
        Public Property CBool139() As Boolean
            Get
                Return fCBool139
            End Get
            Set(ByVal value As Boolean)
                ' The literal "CBool139" must match its property and constant.
                SetPropertyValue("CBool139", fCBool139, value)
            End Set
        End Property
        ''' <summary>
        ''' The last tick and the last persistent column; a loop over "CBool" &amp; i must stop at
        ''' 140.
        ''' </summary>
        Private fCBool140 As Boolean
        Public Property CBool140() As Boolean
            Get
                Return fCBool140
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CBool140", fCBool140, value)
            End Set
        End Property
        ''' <summary>
        ''' XPO calls this constructor, passing its session, when it creates objects for loaded
        ''' rows. Code creating a new consultation passes the session it will save through.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Uses the shared default session, so references and criteria on objects made this way
            ' run against whatever that session is connected to.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            ' Base setup for new objects runs before the key is set. Every other member keeps its
            ' type default: Nothing for the 65 memos, 0 for the 70 decimals and False for the 140
            ' ticks.
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            ConsultationGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Created on first access and reused after that. Shadows replaces the base class's Fields
        ''' for code that names Consultation, giving access to the members below.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Each member of this helper returns an operand named after a Consultation property; by
        ''' inheritance it also offers MPBaseObject's operands for the shared base members.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' These name constants must match the property names exactly. XPO resolves them by
            ''' name when a criterion runs, so a typo compiles but fails at query time.
            ''' </summary>
            Public Const ConsultationGUIDFieldName As String = "ConsultationGUID"
            Public Const AppointmentGUIDFieldName As String = "AppointmentGUID"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const ConsultationDateFieldName As String = "ConsultationDate"
            ''' <summary>
            ''' The 65 memo names follow the "CText" &amp; number pattern that TextFieldsAreEmpty
            ''' also builds by hand, so these constants and that loop describe the same set.
            ''' </summary>
            Public Const CText1FieldName As String = "CText1"
            Public Const CText2FieldName As String = "CText2"
            Public Const CText3FieldName As String = "CText3"
            Public Const CText4FieldName As String = "CText4"
            Public Const CText5FieldName As String = "CText5"
            Public Const CText6FieldName As String = "CText6"
            Public Const CText7FieldName As String = "CText7"
            Public Const CText8FieldName As String = "CText8"
            Public Const CText9FieldName As String = "CText9"
            Public Const CText10FieldName As String = "CText10"
            Public Const CText11FieldName As String = "CText11"
            Public Const CText12FieldName As String = "CText12"
            Public Const CText13FieldName As String = "CText13"
            Public Const CText14FieldName As String = "CText14"
            Public Const CText15FieldName As String = "CText15"
            Public Const CText16FieldName As String = "CText16"
            Public Const CText17FieldName As String = "CText17"
            Public Const CText18FieldName As String = "CText18"
            Public Const CText19FieldName As String = "CText19"
            Public Const CText20FieldName As String = "CText20"
            Public Const CText21FieldName As String = "CText21"
            Public Const CText22FieldName As String = "CText22"
            Public Const CText23FieldName As String = "CText23"
            Public Const CText24FieldName As String = "CText24"
            Public Const CText25FieldName As String = "CText25"
            Public Const CText26FieldName As String = "CText26"
            Public Const CText27FieldName As String = "CText27"
            Public Const CText28FieldName As String = "CText28"
            Public Const CText29FieldName As String = "CText29"
            Public Const CText30FieldName As String = "CText30"
            Public Const CText31FieldName As String = "CText31"
            Public Const CText32FieldName As String = "CText32"
            ''' <summary>
            ''' Constants run contiguously from CText1FieldName to CText65FieldName with no gaps,
            ''' matching the property bank one for one.
            ''' </summary>
            Public Const CText33FieldName As String = "CText33"
            Public Const CText34FieldName As String = "CText34"
            Public Const CText35FieldName As String = "CText35"
            Public Const CText36FieldName As String = "CText36"
            Public Const CText37FieldName As String = "CText37"
            Public Const CText38FieldName As String = "CText38"
            Public Const CText39FieldName As String = "CText39"
            Public Const CText40FieldName As String = "CText40"
            Public Const CText41FieldName As String = "CText41"
            Public Const CText42FieldName As String = "CText42"
            Public Const CText43FieldName As String = "CText43"
            Public Const CText44FieldName As String = "CText44"
            Public Const CText45FieldName As String = "CText45"
            Public Const CText46FieldName As String = "CText46"
            Public Const CText47FieldName As String = "CText47"
            Public Const CText48FieldName As String = "CText48"
            Public Const CText49FieldName As String = "CText49"
            Public Const CText50FieldName As String = "CText50"
            Public Const CText51FieldName As String = "CText51"
            Public Const CText52FieldName As String = "CText52"
            Public Const CText53FieldName As String = "CText53"
            Public Const CText54FieldName As String = "CText54"
            Public Const CText55FieldName As String = "CText55"
            Public Const CText56FieldName As String = "CText56"
            Public Const CText57FieldName As String = "CText57"
            Public Const CText58FieldName As String = "CText58"
            Public Const CText59FieldName As String = "CText59"
            Public Const CText60FieldName As String = "CText60"
            Public Const CText61FieldName As String = "CText61"
            Public Const CText62FieldName As String = "CText62"
            Public Const CText63FieldName As String = "CText63"
            Public Const CText64FieldName As String = "CText64"
            ''' <summary>
            ''' The last memo name; a new memo property needs both a constant here and a higher
            ''' bound in the TextFieldsAreEmpty loop.
            ''' </summary>
            Public Const CText65FieldName As String = "CText65"
            ''' <summary>
            ''' Seventy decimal names, CNumeric1 to CNumeric70, five more than the memo bank.
            ''' </summary>
            Public Const CNumeric1FieldName As String = "CNumeric1"
            Public Const CNumeric2FieldName As String = "CNumeric2"
            Public Const CNumeric3FieldName As String = "CNumeric3"
            Public Const CNumeric4FieldName As String = "CNumeric4"
            Public Const CNumeric5FieldName As String = "CNumeric5"
            Public Const CNumeric6FieldName As String = "CNumeric6"
            Public Const CNumeric7FieldName As String = "CNumeric7"
            Public Const CNumeric8FieldName As String = "CNumeric8"
            Public Const CNumeric9FieldName As String = "CNumeric9"
            Public Const CNumeric10FieldName As String = "CNumeric10"
            Public Const CNumeric11FieldName As String = "CNumeric11"
            Public Const CNumeric12FieldName As String = "CNumeric12"
            Public Const CNumeric13FieldName As String = "CNumeric13"
            Public Const CNumeric14FieldName As String = "CNumeric14"
            Public Const CNumeric15FieldName As String = "CNumeric15"
            Public Const CNumeric16FieldName As String = "CNumeric16"
            Public Const CNumeric17FieldName As String = "CNumeric17"
            Public Const CNumeric18FieldName As String = "CNumeric18"
            Public Const CNumeric19FieldName As String = "CNumeric19"
            Public Const CNumeric20FieldName As String = "CNumeric20"
            Public Const CNumeric21FieldName As String = "CNumeric21"
            Public Const CNumeric22FieldName As String = "CNumeric22"
            Public Const CNumeric23FieldName As String = "CNumeric23"
            Public Const CNumeric24FieldName As String = "CNumeric24"
            Public Const CNumeric25FieldName As String = "CNumeric25"
            Public Const CNumeric26FieldName As String = "CNumeric26"
            Public Const CNumeric27FieldName As String = "CNumeric27"
            Public Const CNumeric28FieldName As String = "CNumeric28"
            Public Const CNumeric29FieldName As String = "CNumeric29"
            Public Const CNumeric30FieldName As String = "CNumeric30"
            Public Const CNumeric31FieldName As String = "CNumeric31"
            Public Const CNumeric32FieldName As String = "CNumeric32"
            Public Const CNumeric33FieldName As String = "CNumeric33"
            Public Const CNumeric34FieldName As String = "CNumeric34"
            ''' <summary>
            ''' Midpoint of the decimal names; like the rest, it is a compile-time constant, so it
            ''' can serve in Select Case labels and attribute arguments.
            ''' </summary>
            Public Const CNumeric35FieldName As String = "CNumeric35"
            Public Const CNumeric36FieldName As String = "CNumeric36"
            Public Const CNumeric37FieldName As String = "CNumeric37"
            Public Const CNumeric38FieldName As String = "CNumeric38"
            Public Const CNumeric39FieldName As String = "CNumeric39"
            Public Const CNumeric40FieldName As String = "CNumeric40"
            Public Const CNumeric41FieldName As String = "CNumeric41"
            Public Const CNumeric42FieldName As String = "CNumeric42"
            Public Const CNumeric43FieldName As String = "CNumeric43"
            Public Const CNumeric44FieldName As String = "CNumeric44"
            Public Const CNumeric45FieldName As String = "CNumeric45"
            Public Const CNumeric46FieldName As String = "CNumeric46"
            Public Const CNumeric47FieldName As String = "CNumeric47"
            Public Const CNumeric48FieldName As String = "CNumeric48"
            Public Const CNumeric49FieldName As String = "CNumeric49"
            Public Const CNumeric50FieldName As String = "CNumeric50"
            Public Const CNumeric51FieldName As String = "CNumeric51"
            Public Const CNumeric52FieldName As String = "CNumeric52"
            Public Const CNumeric53FieldName As String = "CNumeric53"
            Public Const CNumeric54FieldName As String = "CNumeric54"
            Public Const CNumeric55FieldName As String = "CNumeric55"
            Public Const CNumeric56FieldName As String = "CNumeric56"
            Public Const CNumeric57FieldName As String = "CNumeric57"
            Public Const CNumeric58FieldName As String = "CNumeric58"
            Public Const CNumeric59FieldName As String = "CNumeric59"
            Public Const CNumeric60FieldName As String = "CNumeric60"
            Public Const CNumeric61FieldName As String = "CNumeric61"
            Public Const CNumeric62FieldName As String = "CNumeric62"
            Public Const CNumeric63FieldName As String = "CNumeric63"
            Public Const CNumeric64FieldName As String = "CNumeric64"
            Public Const CNumeric65FieldName As String = "CNumeric65"
            Public Const CNumeric66FieldName As String = "CNumeric66"
            Public Const CNumeric67FieldName As String = "CNumeric67"
            Public Const CNumeric68FieldName As String = "CNumeric68"
            Public Const CNumeric69FieldName As String = "CNumeric69"
            ''' <summary>
            ''' The last decimal name; numbers 66 to 70 have decimal and tick constants but no memo
            ''' constant.
            ''' </summary>
            Public Const CNumeric70FieldName As String = "CNumeric70"
            ''' <summary>
            ''' The 140 tick names start here, twice the count of decimals and the only bank
            ''' reaching past 70.
            ''' </summary>
            Public Const CBool1FieldName As String = "CBool1"
            Public Const CBool2FieldName As String = "CBool2"
            Public Const CBool3FieldName As String = "CBool3"
            Public Const CBool4FieldName As String = "CBool4"
            Public Const CBool5FieldName As String = "CBool5"
            Public Const CBool6FieldName As String = "CBool6"
            Public Const CBool7FieldName As String = "CBool7"
            Public Const CBool8FieldName As String = "CBool8"
            Public Const CBool9FieldName As String = "CBool9"
            Public Const CBool10FieldName As String = "CBool10"
            Public Const CBool11FieldName As String = "CBool11"
            Public Const CBool12FieldName As String = "CBool12"
            Public Const CBool13FieldName As String = "CBool13"
            Public Const CBool14FieldName As String = "CBool14"
            Public Const CBool15FieldName As String = "CBool15"
            Public Const CBool16FieldName As String = "CBool16"
            Public Const CBool17FieldName As String = "CBool17"
            Public Const CBool18FieldName As String = "CBool18"
            Public Const CBool19FieldName As String = "CBool19"
            Public Const CBool20FieldName As String = "CBool20"
            Public Const CBool21FieldName As String = "CBool21"
            Public Const CBool22FieldName As String = "CBool22"
            Public Const CBool23FieldName As String = "CBool23"
            Public Const CBool24FieldName As String = "CBool24"
            Public Const CBool25FieldName As String = "CBool25"
            Public Const CBool26FieldName As String = "CBool26"
            Public Const CBool27FieldName As String = "CBool27"
            Public Const CBool28FieldName As String = "CBool28"
            Public Const CBool29FieldName As String = "CBool29"
            Public Const CBool30FieldName As String = "CBool30"
            Public Const CBool31FieldName As String = "CBool31"
            Public Const CBool32FieldName As String = "CBool32"
            Public Const CBool33FieldName As String = "CBool33"
            Public Const CBool34FieldName As String = "CBool34"
            Public Const CBool35FieldName As String = "CBool35"
            Public Const CBool36FieldName As String = "CBool36"
            Public Const CBool37FieldName As String = "CBool37"
            Public Const CBool38FieldName As String = "CBool38"
            Public Const CBool39FieldName As String = "CBool39"
            Public Const CBool40FieldName As String = "CBool40"
            Public Const CBool41FieldName As String = "CBool41"
            Public Const CBool42FieldName As String = "CBool42"
            Public Const CBool43FieldName As String = "CBool43"
            Public Const CBool44FieldName As String = "CBool44"
            Public Const CBool45FieldName As String = "CBool45"
            Public Const CBool46FieldName As String = "CBool46"
            Public Const CBool47FieldName As String = "CBool47"
            Public Const CBool48FieldName As String = "CBool48"
            Public Const CBool49FieldName As String = "CBool49"
            Public Const CBool50FieldName As String = "CBool50"
            Public Const CBool51FieldName As String = "CBool51"
            Public Const CBool52FieldName As String = "CBool52"
            Public Const CBool53FieldName As String = "CBool53"
            Public Const CBool54FieldName As String = "CBool54"
            Public Const CBool55FieldName As String = "CBool55"
            Public Const CBool56FieldName As String = "CBool56"
            Public Const CBool57FieldName As String = "CBool57"
            Public Const CBool58FieldName As String = "CBool58"
            Public Const CBool59FieldName As String = "CBool59"
            Public Const CBool60FieldName As String = "CBool60"
            Public Const CBool61FieldName As String = "CBool61"
            Public Const CBool62FieldName As String = "CBool62"
            Public Const CBool63FieldName As String = "CBool63"
            Public Const CBool64FieldName As String = "CBool64"
            Public Const CBool65FieldName As String = "CBool65"
            Public Const CBool66FieldName As String = "CBool66"
            Public Const CBool67FieldName As String = "CBool67"
            Public Const CBool68FieldName As String = "CBool68"
            Public Const CBool69FieldName As String = "CBool69"
            ''' <summary>
            ''' CBool70 is the last number shared with the decimal bank; from CBool71FieldName on,
            ''' the constants name ticks only.
            ''' </summary>
            Public Const CBool70FieldName As String = "CBool70"
            Public Const CBool71FieldName As String = "CBool71"
            Public Const CBool72FieldName As String = "CBool72"
            Public Const CBool73FieldName As String = "CBool73"
            Public Const CBool74FieldName As String = "CBool74"
            Public Const CBool75FieldName As String = "CBool75"
            Public Const CBool76FieldName As String = "CBool76"
            Public Const CBool77FieldName As String = "CBool77"
            Public Const CBool78FieldName As String = "CBool78"
            Public Const CBool79FieldName As String = "CBool79"
            Public Const CBool80FieldName As String = "CBool80"
            Public Const CBool81FieldName As String = "CBool81"
            Public Const CBool82FieldName As String = "CBool82"
            Public Const CBool83FieldName As String = "CBool83"
            Public Const CBool84FieldName As String = "CBool84"
            Public Const CBool85FieldName As String = "CBool85"
            Public Const CBool86FieldName As String = "CBool86"
            Public Const CBool87FieldName As String = "CBool87"
            Public Const CBool88FieldName As String = "CBool88"
            Public Const CBool89FieldName As String = "CBool89"
            Public Const CBool90FieldName As String = "CBool90"
            Public Const CBool91FieldName As String = "CBool91"
            Public Const CBool92FieldName As String = "CBool92"
            Public Const CBool93FieldName As String = "CBool93"
            Public Const CBool94FieldName As String = "CBool94"
            Public Const CBool95FieldName As String = "CBool95"
            Public Const CBool96FieldName As String = "CBool96"
            Public Const CBool97FieldName As String = "CBool97"
            Public Const CBool98FieldName As String = "CBool98"
            Public Const CBool99FieldName As String = "CBool99"
            ''' <summary>
            ''' Three-digit names begin here; as plain strings, "CBool100" sorts before "CBool11",
            ''' which matters only if the names are ever ordered as text.
            ''' </summary>
            Public Const CBool100FieldName As String = "CBool100"
            Public Const CBool101FieldName As String = "CBool101"
            Public Const CBool102FieldName As String = "CBool102"
            Public Const CBool103FieldName As String = "CBool103"
            Public Const CBool104FieldName As String = "CBool104"
            Public Const CBool105FieldName As String = "CBool105"
            Public Const CBool106FieldName As String = "CBool106"
            Public Const CBool107FieldName As String = "CBool107"
            Public Const CBool108FieldName As String = "CBool108"
            Public Const CBool109FieldName As String = "CBool109"
            Public Const CBool110FieldName As String = "CBool110"
            Public Const CBool111FieldName As String = "CBool111"
            Public Const CBool112FieldName As String = "CBool112"
            Public Const CBool113FieldName As String = "CBool113"
            Public Const CBool114FieldName As String = "CBool114"
            Public Const CBool115FieldName As String = "CBool115"
            Public Const CBool116FieldName As String = "CBool116"
            Public Const CBool117FieldName As String = "CBool117"
            Public Const CBool118FieldName As String = "CBool118"
            Public Const CBool119FieldName As String = "CBool119"
            Public Const CBool120FieldName As String = "CBool120"
            Public Const CBool121FieldName As String = "CBool121"
            Public Const CBool122FieldName As String = "CBool122"
            Public Const CBool123FieldName As String = "CBool123"
            Public Const CBool124FieldName As String = "CBool124"
            Public Const CBool125FieldName As String = "CBool125"
            Public Const CBool126FieldName As String = "CBool126"
            Public Const CBool127FieldName As String = "CBool127"
            Public Const CBool128FieldName As String = "CBool128"
            Public Const CBool129FieldName As String = "CBool129"
            Public Const CBool130FieldName As String = "CBool130"
            Public Const CBool131FieldName As String = "CBool131"
            Public Const CBool132FieldName As String = "CBool132"
            Public Const CBool133FieldName As String = "CBool133"
            Public Const CBool134FieldName As String = "CBool134"
            Public Const CBool135FieldName As String = "CBool135"
            Public Const CBool136FieldName As String = "CBool136"
            Public Const CBool137FieldName As String = "CBool137"
            Public Const CBool138FieldName As String = "CBool138"
            Public Const CBool139FieldName As String = "CBool139"
            ''' <summary>
            ''' The last constant of the class: 4 key and date names plus 65, 70 and 140 bank names
            ''' make 279 constants in all.
            ''' </summary>
            Public Const CBool140FieldName As String = "CBool140"
            ''' <summary>
            ''' Root instance with no path prefix, as built by the shared Fields property.
            ''' </summary>
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Takes the path of a reference from an outer FieldsClass, so operands built here are
            ''' named relative to that path.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' Each access builds a new OperandProperty. The operand only names the member and
            ''' carries no value, so instances can be combined freely into criteria.
            ''' </summary>
            Public ReadOnly Property ConsultationGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ConsultationGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentGUID() As OperandProperty
                Get
                    ' Operand on the raw AppointmentGUID column; comparing it with a Guid finds
                    ' the consultations of one appointment.
                    Return New OperandProperty(GetNestedName(AppointmentGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    ' Operand for the client Guid; since ClientGUID is not a reference here, there
                    ' is no nested client operand set to walk into.
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ConsultationDate() As OperandProperty
                Get
                    ' Date operand; a pair of conditions such as >= start And < end selects the
                    ' consultations within a period.
                    Return New OperandProperty(GetNestedName(ConsultationDateFieldName))
                End Get
            End Property
            Public ReadOnly Property CText1() As OperandProperty
                Get
                    ' Operand naming the first memo; GetNestedName prefixes it only when this
                    ' FieldsClass was built with a path.
                    Return New OperandProperty(GetNestedName(CText1FieldName))
                End Get
            End Property
            Public ReadOnly Property CText2() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText2FieldName))
                End Get
            End Property
            Public ReadOnly Property CText3() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText3FieldName))
                End Get
            End Property
            Public ReadOnly Property CText4() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText4FieldName))
                End Get
            End Property
            Public ReadOnly Property CText5() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText5FieldName))
                End Get
            End Property
            Public ReadOnly Property CText6() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText6FieldName))
                End Get
            End Property
            Public ReadOnly Property CText7() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText7FieldName))
                End Get
            End Property
            Public ReadOnly Property CText8() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText8FieldName))
                End Get
            End Property
            Public ReadOnly Property CText9() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText9FieldName))
                End Get
            End Property
            Public ReadOnly Property CText10() As OperandProperty
                Get
                    ' Operand for CText10; because it names a column rather than going through
                    ' GetMemberValue, a criterion on it runs in the query instead of in memory.
                    Return New OperandProperty(GetNestedName(CText10FieldName))
                End Get
            End Property
            Public ReadOnly Property CText11() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText11FieldName))
                End Get
            End Property
            Public ReadOnly Property CText12() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText12FieldName))
                End Get
            End Property
            Public ReadOnly Property CText13() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText13FieldName))
                End Get
            End Property
            Public ReadOnly Property CText14() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText14FieldName))
                End Get
            End Property
            Public ReadOnly Property CText15() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText15FieldName))
                End Get
            End Property
            Public ReadOnly Property CText16() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText16FieldName))
                End Get
            End Property
            Public ReadOnly Property CText17() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText17FieldName))
                End Get
            End Property
            Public ReadOnly Property CText18() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText18FieldName))
                End Get
            End Property
            Public ReadOnly Property CText19() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText19FieldName))
                End Get
            End Property
            Public ReadOnly Property CText20() As OperandProperty
                Get
                    ' Operand for CText20; any number of memo operands can be joined with Or to
                    ' find rows where at least one of those notes has text.
                    Return New OperandProperty(GetNestedName(CText20FieldName))
                End Get
            End Property
            Public ReadOnly Property CText21() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText21FieldName))
                End Get
            End Property
            Public ReadOnly Property CText22() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText22FieldName))
                End Get
            End Property
            Public ReadOnly Property CText23() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText23FieldName))
                End Get
            End Property
            Public ReadOnly Property CText24() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText24FieldName))
                End Get
            End Property
            Public ReadOnly Property CText25() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText25FieldName))
                End Get
            End Property
            Public ReadOnly Property CText26() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText26FieldName))
                End Get
            End Property
            Public ReadOnly Property CText27() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText27FieldName))
                End Get
            End Property
            Public ReadOnly Property CText28() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText28FieldName))
                End Get
            End Property
            Public ReadOnly Property CText29() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText29FieldName))
                End Get
            End Property
            Public ReadOnly Property CText30() As OperandProperty
                Get
                    ' Operand for CText30; the name comes from CText30FieldName, so the constant
                    ' and the property must agree for this to resolve.
                    Return New OperandProperty(GetNestedName(CText30FieldName))
                End Get
            End Property
            Public ReadOnly Property CText31() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText31FieldName))
                End Get
            End Property
            Public ReadOnly Property CText32() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText32FieldName))
                End Get
            End Property
            Public ReadOnly Property CText33() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText33FieldName))
                End Get
            End Property
            Public ReadOnly Property CText34() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText34FieldName))
                End Get
            End Property
            Public ReadOnly Property CText35() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText35FieldName))
                End Get
            End Property
            Public ReadOnly Property CText36() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText36FieldName))
                End Get
            End Property
            Public ReadOnly Property CText37() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText37FieldName))
                End Get
            End Property
            Public ReadOnly Property CText38() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText38FieldName))
                End Get
            End Property
            Public ReadOnly Property CText39() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText39FieldName))
                End Get
            End Property
            Public ReadOnly Property CText40() As OperandProperty
                Get
                    ' Operand for CText40, built fresh on every read of the property.
                    Return New OperandProperty(GetNestedName(CText40FieldName))
                End Get
            End Property
            Public ReadOnly Property CText41() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText41FieldName))
                End Get
            End Property
            Public ReadOnly Property CText42() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText42FieldName))
                End Get
            End Property
            Public ReadOnly Property CText43() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText43FieldName))
                End Get
            End Property
            Public ReadOnly Property CText44() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText44FieldName))
                End Get
            End Property
            Public ReadOnly Property CText45() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText45FieldName))
                End Get
            End Property
            Public ReadOnly Property CText46() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText46FieldName))
                End Get
            End Property
            Public ReadOnly Property CText47() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText47FieldName))
                End Get
            End Property
            Public ReadOnly Property CText48() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText48FieldName))
                End Get
            End Property
            Public ReadOnly Property CText49() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText49FieldName))
                End Get
            End Property
            Public ReadOnly Property CText50() As OperandProperty
                Get
                    ' Operand for CText50; it compares against an unlimited-size text column.
                    Return New OperandProperty(GetNestedName(CText50FieldName))
                End Get
            End Property
            Public ReadOnly Property CText51() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText51FieldName))
                End Get
            End Property
            Public ReadOnly Property CText52() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText52FieldName))
                End Get
            End Property
            Public ReadOnly Property CText53() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText53FieldName))
                End Get
            End Property
            Public ReadOnly Property CText54() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText54FieldName))
                End Get
            End Property
            Public ReadOnly Property CText55() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText55FieldName))
                End Get
            End Property
            Public ReadOnly Property CText56() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText56FieldName))
                End Get
            End Property
            Public ReadOnly Property CText57() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText57FieldName))
                End Get
            End Property
            Public ReadOnly Property CText58() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText58FieldName))
                End Get
            End Property
            Public ReadOnly Property CText59() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText59FieldName))
                End Get
            End Property
            Public ReadOnly Property CText60() As OperandProperty
                Get
                    ' Operand for CText60, the sixtieth of 65 memo operands.
                    Return New OperandProperty(GetNestedName(CText60FieldName))
                End Get
            End Property
            Public ReadOnly Property CText61() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText61FieldName))
                End Get
            End Property
            Public ReadOnly Property CText62() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText62FieldName))
                End Get
            End Property
            Public ReadOnly Property CText63() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText63FieldName))
                End Get
            End Property
            Public ReadOnly Property CText64() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CText64FieldName))
                End Get
            End Property
            Public ReadOnly Property CText65() As OperandProperty
                Get
                    ' The last memo operand; operands for the decimal bank follow.
                    Return New OperandProperty(GetNestedName(CText65FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric1() As OperandProperty
                Get
                    ' First decimal operand; numeric comparisons such as > 0 or Between apply.
                    Return New OperandProperty(GetNestedName(CNumeric1FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric2() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric2FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric3() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric3FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric4() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric4FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric5() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric5FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric6() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric6FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric7() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric7FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric8() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric8FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric9() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric9FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric10() As OperandProperty
                Get
                    ' Operand for CNumeric10; = 0 matches untouched rows as well, given the 0
                    ' default.
                    Return New OperandProperty(GetNestedName(CNumeric10FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric11() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric11FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric12() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric12FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric13() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric13FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric14() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric14FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric15() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric15FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric16() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric16FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric17() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric17FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric18() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric18FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric19() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric19FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric20() As OperandProperty
                Get
                    ' Operand for CNumeric20, built from CNumeric20FieldName.
                    Return New OperandProperty(GetNestedName(CNumeric20FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric21() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric21FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric22() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric22FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric23() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric23FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric24() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric24FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric25() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric25FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric26() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric26FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric27() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric27FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric28() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric28FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric29() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric29FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric30() As OperandProperty
                Get
                    ' Operand for CNumeric30; criteria can compare two columns, for example
                    ' CNumeric30 > CNumeric31, by placing both operands in one condition.
                    Return New OperandProperty(GetNestedName(CNumeric30FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric31() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric31FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric32() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric32FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric33() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric33FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric34() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric34FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric35() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric35FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric36() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric36FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric37() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric37FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric38() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric38FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric39() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric39FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric40() As OperandProperty
                Get
                    ' Operand for CNumeric40; each read returns a new instance.
                    Return New OperandProperty(GetNestedName(CNumeric40FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric41() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric41FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric42() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric42FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric43() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric43FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric44() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric44FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric45() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric45FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric46() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric46FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric47() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric47FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric48() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric48FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric49() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric49FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric50() As OperandProperty
                Get
                    ' Operand for CNumeric50, the fiftieth of 70.
                    Return New OperandProperty(GetNestedName(CNumeric50FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric51() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric51FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric52() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric52FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric53() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric53FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric54() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric54FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric55() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric55FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric56() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric56FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric57() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric57FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric58() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric58FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric59() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric59FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric60() As OperandProperty
                Get
                    ' Operand for CNumeric60; ten decimal operands remain.
                    Return New OperandProperty(GetNestedName(CNumeric60FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric61() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric61FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric62() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric62FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric63() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric63FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric64() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric64FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric65() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric65FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric66() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric66FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric67() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric67FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric68() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric68FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric69() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CNumeric69FieldName))
                End Get
            End Property
            Public ReadOnly Property CNumeric70() As OperandProperty
                Get
                    ' The last decimal operand; the 140 tick operands follow.
                    Return New OperandProperty(GetNestedName(CNumeric70FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool1() As OperandProperty
                Get
                    ' First tick operand; compare it with True or False.
                    Return New OperandProperty(GetNestedName(CBool1FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool2() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool2FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool3() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool3FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool4() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool4FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool5() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool5FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool6() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool6FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool7() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool7FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool8() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool8FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool9() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool9FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool10() As OperandProperty
                Get
                    ' Operand for CBool10; = False also matches rows never ticked.
                    Return New OperandProperty(GetNestedName(CBool10FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool11() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool11FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool12() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool12FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool13() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool13FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool14() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool14FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool15() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool15FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool16() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool16FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool17() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool17FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool18() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool18FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool19() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool19FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool20() As OperandProperty
                Get
                    ' Operand for CBool20, built from CBool20FieldName.
                    Return New OperandProperty(GetNestedName(CBool20FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool21() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool21FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool22() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool22FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool23() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool23FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool24() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool24FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool25() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool25FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool26() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool26FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool27() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool27FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool28() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool28FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool29() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool29FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool30() As OperandProperty
                Get
                    ' Operand for CBool30; several tick operands joined with And require all of
                    ' those boxes to be set.
                    Return New OperandProperty(GetNestedName(CBool30FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool31() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool31FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool32() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool32FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool33() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool33FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool34() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool34FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool35() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool35FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool36() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool36FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool37() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool37FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool38() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool38FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool39() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool39FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool40() As OperandProperty
                Get
                    ' Operand for CBool40.
                    Return New OperandProperty(GetNestedName(CBool40FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool41() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool41FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool42() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool42FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool43() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool43FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool44() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool44FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool45() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool45FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool46() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool46FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool47() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool47FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool48() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool48FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool49() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool49FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool50() As OperandProperty
                Get
                    ' Operand for CBool50, halfway through the first hundred ticks.
                    Return New OperandProperty(GetNestedName(CBool50FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool51() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool51FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool52() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool52FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool53() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool53FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool54() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool54FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool55() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool55FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool56() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool56FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool57() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool57FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool58() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool58FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool59() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool59FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool60() As OperandProperty
                Get
                    ' Operand for CBool60.
                    Return New OperandProperty(GetNestedName(CBool60FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool61() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool61FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool62() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool62FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool63() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool63FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool64() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool64FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool65() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool65FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool66() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool66FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool67() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool67FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool68() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool68FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool69() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool69FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool70() As OperandProperty
                Get
                    ' Operand for CBool70, the last tick whose number also has a decimal column.
                    Return New OperandProperty(GetNestedName(CBool70FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool71() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool71FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool72() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool72FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool73() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool73FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool74() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool74FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool75() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool75FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool76() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool76FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool77() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool77FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool78() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool78FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool79() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool79FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool80() As OperandProperty
                Get
                    ' Operand for CBool80, a tick-only number.
                    Return New OperandProperty(GetNestedName(CBool80FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool81() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool81FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool82() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool82FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool83() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool83FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool84() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool84FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool85() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool85FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool86() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool86FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool87() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool87FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool88() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool88FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool89() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool89FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool90() As OperandProperty
                Get
                    ' Operand for CBool90.
                    Return New OperandProperty(GetNestedName(CBool90FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool91() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool91FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool92() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool92FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool93() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool93FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool94() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool94FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool95() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool95FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool96() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool96FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool97() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool97FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool98() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool98FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool99() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool99FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool100() As OperandProperty
                Get
                    ' Operand for CBool100, the first three-digit name.
                    Return New OperandProperty(GetNestedName(CBool100FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool101() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool101FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool102() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool102FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool103() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool103FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool104() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool104FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool105() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool105FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool106() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool106FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool107() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool107FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool108() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool108FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool109() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool109FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool110() As OperandProperty
                Get
                    ' Operand for CBool110.
                    Return New OperandProperty(GetNestedName(CBool110FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool111() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool111FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool112() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool112FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool113() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool113FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool114() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool114FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool115() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool115FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool116() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool116FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool117() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool117FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool118() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool118FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool119() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool119FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool120() As OperandProperty
                Get
                    ' Operand for CBool120; 20 tick operands remain.
                    Return New OperandProperty(GetNestedName(CBool120FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool121() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool121FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool122() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool122FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool123() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool123FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool124() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool124FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool125() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool125FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool126() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool126FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool127() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool127FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool128() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool128FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool129() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool129FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool130() As OperandProperty
                Get
                    ' Operand for CBool130.
                    Return New OperandProperty(GetNestedName(CBool130FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool131() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool131FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool132() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool132FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool133() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool133FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool134() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool134FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool135() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool135FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool136() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool136FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool137() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool137FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool138() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool138FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool139() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CBool139FieldName))
                End Get
            End Property
            Public ReadOnly Property CBool140() As OperandProperty
                Get
                    ' The last operand in the class, for CBool140; the count here has to follow
                    ' the property bank if ticks are added or removed.
                    Return New OperandProperty(GetNestedName(CBool140FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace

' Maps one row of the ClientHistory table to an XPO object that carries a Guid key, a Client
' reference stored in the ClientGUID column, and four numbered families of values: 80
' unlimited-length text fields, 90 decimals, 115 booleans and 40 dates. Every setter routes
' through SetPropertyValue, which writes the backing field and marks the object modified only when
' the value actually differs. New objects get a fresh key in AfterConstruction, while objects
' loaded from the table keep theirs. The nested FieldsClass repeats each member as a name constant
' plus a getter returning a criteria operand, so filters can name fields without literal strings.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' The client's history record: the numbered fields HText, HNumeric, HBool and HDate are the history editors of the client layout, matched by number.
    ''' </summary>
    <Persistent("ClientHistory")>
    Partial Public Class ClientHistory
        Inherits MPBaseObject
        ''' <summary>
        ''' Backing field for the primary key; it is Guid.Empty until AfterConstruction assigns a
        ''' new value or XPO loads the stored one.
        ''' </summary>
        Private fClientHistoryGUID As Guid
        ''' <summary>
        ''' Key(False) tells XPO that the key is generated neither by the database nor by XPO
        ''' itself, which is why AfterConstruction must assign one; without that call a new record
        ''' would be saved under Guid.Empty.
        ''' </summary>
        <Key(False)>
        Public Property ClientHistoryGUID() As Guid
            Get
                Return fClientHistoryGUID
            End Get
            Set(ByVal value As Guid)
                ' Within this class only AfterConstruction writes the key; changing it on a loaded
                ' object would give the object a different identity from the row it was read from.
                SetPropertyValue("ClientHistoryGUID", fClientHistoryGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' Held as an object reference and resolved through the same session as this record.
        ''' </summary>
        Private fClient As Client
        ''' <summary>
        ''' Persistent("ClientGUID") names the column that stores the referenced client's key. There
        ''' is no Association attribute here, unlike ClientHealthIdentifier.Client, so XPO keeps no
        ''' collection on Client in step with this member.
        ''' </summary>
        <Persistent("ClientGUID")>
        Public Property Client() As Client
            Get
                Return fClient
            End Get
            Set(ByVal value As Client)
                ' Assigning Nothing clears the reference, and the ClientGUID column then holds
                ' NULL after the next save.
                SetPropertyValue("Client", fClient, value)
            End Set
        End Property
        ''' <summary>
        ''' Text backing fields start as Nothing on a new object, not as an empty string, and stay
        ''' Nothing in the saved row unless something assigns them.
        ''' </summary>
        Private fHText1 As String
        ''' <summary>
        ''' Size(SizeAttribute.Unlimited) makes XPO map the column with the provider's unbounded
        ''' text type instead of the default of 100 characters, so long free-text answers are not
        ''' cut short.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property HText1() As String
            Get
                Return fHText1
            End Get
            Set(ByVal value As String)
                ' Assigning the same text again does nothing: SetPropertyValue sees equal values
                ' and neither raises a change nor marks the object modified. For example, setting
                ' HText1 to "a" twice in a row changes state only the first time.
                SetPropertyValue("HText1", fHText1, value)
            End Set
        End Property
        Private fHText2 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText2() As String
            Get
                Return fHText2
            End Get
            Set(ByVal value As String)
                ' Nothing and an empty string are different values to the comparison in
                ' SetPropertyValue, so replacing Nothing with "" counts as a change and marks the
                ' object modified.
                SetPropertyValue("HText2", fHText2, value)
            End Set
        End Property
        ''' <summary>
        ''' Loading one history loads every one of the 325 numbered value columns together with the
        ''' key and client in a single row, since no member is marked Delayed; a list of many
        ''' histories pulls all of those columns for each row.
        ''' </summary>
        Private fHText3 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText3() As String
            Get
                Return fHText3
            End Get
            Set(ByVal value As String)
                ' While XPO is loading a row it also sets these members, but SetPropertyValue
                ' recognises the loading state and does not mark the object modified.
                SetPropertyValue("HText3", fHText3, value)
            End Set
        End Property
        Private fHText4 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText4() As String
            Get
                Return fHText4
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText4", fHText4, value)
            End Set
        End Property
        Private fHText5 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText5() As String
            Get
                Return fHText5
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText5", fHText5, value)
            End Set
        End Property
        ''' <summary>
        ''' The setter does no trimming or validation, so leading and trailing spaces are kept
        ''' exactly as passed.
        ''' </summary>
        Private fHText6 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText6() As String
            Get
                Return fHText6
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText6", fHText6, value)
            End Set
        End Property
        Private fHText7 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText7() As String
            Get
                Return fHText7
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText7", fHText7, value)
            End Set
        End Property
        Private fHText8 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText8() As String
            Get
                Return fHText8
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText8", fHText8, value)
            End Set
        End Property
        Private fHText9 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText9() As String
            Get
                Return fHText9
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText9", fHText9, value)
            End Set
        End Property
        ''' <summary>
        ''' Renaming a numbered member means changing four places together: the property, the string
        ''' literal handed to SetPropertyValue, the matching FieldName constant and the FieldsClass
        ''' getter. The column name follows the property name, because no Persistent attribute
        ''' overrides it.
        ''' </summary>
        Private fHText10 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText10() As String
            Get
                Return fHText10
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText10", fHText10, value)
            End Set
        End Property
        Private fHText11 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText11() As String
            Get
                Return fHText11
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText11", fHText11, value)
            End Set
        End Property
        Private fHText12 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText12() As String
            Get
                Return fHText12
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText12", fHText12, value)
            End Set
        End Property
        Private fHText13 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText13() As String
            Get
                Return fHText13
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText13", fHText13, value)
            End Set
        End Property
        Private fHText14 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText14() As String
            Get
                Return fHText14
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText14", fHText14, value)
            End Set
        End Property
        ''' <summary>
        ''' Each setter passes its own backing field ByRef; if a block were copied without
        ''' renumbering the field, two properties would write the same storage.
        ''' </summary>
        Private fHText15 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText15() As String
            Get
                Return fHText15
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText15", fHText15, value)
            End Set
        End Property
        Private fHText16 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText16() As String
            Get
                Return fHText16
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText16", fHText16, value)
            End Set
        End Property
        Private fHText17 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText17() As String
            Get
                Return fHText17
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText17", fHText17, value)
            End Set
        End Property
        Private fHText18 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText18() As String
            Get
                Return fHText18
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText18", fHText18, value)
            End Set
        End Property
        Private fHText19 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText19() As String
            Get
                Return fHText19
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText19", fHText19, value)
            End Set
        End Property
        ''' <summary>
        ''' The HText family runs from 1 to 80 with no gaps, so code that builds member names as
        ''' "HText" followed by n can rely on every n in that range existing.
        ''' </summary>
        Private fHText20 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText20() As String
            Get
                Return fHText20
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText20", fHText20, value)
            End Set
        End Property
        Private fHText21 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText21() As String
            Get
                Return fHText21
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText21", fHText21, value)
            End Set
        End Property
        Private fHText22 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText22() As String
            Get
                Return fHText22
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText22", fHText22, value)
            End Set
        End Property
        Private fHText23 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText23() As String
            Get
                Return fHText23
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText23", fHText23, value)
            End Set
        End Property
        Private fHText24 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText24() As String
            Get
                Return fHText24
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText24", fHText24, value)
            End Set
        End Property
        ''' <summary>
        ''' Getters return the backing field directly, so reading any text answer never issues a
        ''' query.
        ''' </summary>
        Private fHText25 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText25() As String
            Get
                Return fHText25
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText25", fHText25, value)
            End Set
        End Property
        Private fHText26 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText26() As String
            Get
                Return fHText26
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText26", fHText26, value)
            End Set
        End Property
        Private fHText27 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText27() As String
            Get
                Return fHText27
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText27", fHText27, value)
            End Set
        End Property
        Private fHText28 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText28() As String
            Get
                Return fHText28
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText28", fHText28, value)
            End Set
        End Property
        Private fHText29 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText29() As String
            Get
                Return fHText29
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText29", fHText29, value)
            End Set
        End Property
        ''' <summary>
        ''' Each answer lives in its own column, so a search across several text fields needs one
        ''' condition per column; three fields mean three conditions joined with Or.
        ''' </summary>
        Private fHText30 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText30() As String
            Get
                Return fHText30
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText30", fHText30, value)
            End Set
        End Property
        Private fHText31 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText31() As String
            Get
                Return fHText31
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText31", fHText31, value)
            End Set
        End Property
        Private fHText32 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText32() As String
            Get
                Return fHText32
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText32", fHText32, value)
            End Set
        End Property
        Private fHText33 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText33() As String
            Get
                Return fHText33
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText33", fHText33, value)
            End Set
        End Property
        Private fHText34 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText34() As String
            Get
                Return fHText34
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText34", fHText34, value)
            End Set
        End Property
        ''' <summary>
        ''' An unset text answer is still Nothing after a save and reload, so readers should test
        ''' with String.IsNullOrEmpty rather than compare with an empty string.
        ''' </summary>
        Private fHText35 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText35() As String
            Get
                Return fHText35
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText35", fHText35, value)
            End Set
        End Property
        Private fHText36 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText36() As String
            Get
                Return fHText36
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText36", fHText36, value)
            End Set
        End Property
        Private fHText37 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText37() As String
            Get
                Return fHText37
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText37", fHText37, value)
            End Set
        End Property
        Private fHText38 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText38() As String
            Get
                Return fHText38
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText38", fHText38, value)
            End Set
        End Property
        Private fHText39 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText39() As String
            Get
                Return fHText39
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText39", fHText39, value)
            End Set
        End Property
        ''' <summary>
        ''' The change raised by this setter names "HText40", which is the name data-bound controls
        ''' compare with their field name to decide what to refresh.
        ''' </summary>
        Private fHText40 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText40() As String
            Get
                Return fHText40
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText40", fHText40, value)
            End Set
        End Property
        Private fHText41 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText41() As String
            Get
                Return fHText41
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText41", fHText41, value)
            End Set
        End Property
        Private fHText42 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText42() As String
            Get
                Return fHText42
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText42", fHText42, value)
            End Set
        End Property
        Private fHText43 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText43() As String
            Get
                Return fHText43
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText43", fHText43, value)
            End Set
        End Property
        Private fHText44 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText44() As String
            Get
                Return fHText44
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText44", fHText44, value)
            End Set
        End Property
        ''' <summary>
        ''' XPO's change notification carries both the old and the new value, so a handler can tell
        ''' what HText45 held before the edit.
        ''' </summary>
        Private fHText45 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText45() As String
            Get
                Return fHText45
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText45", fHText45, value)
            End Set
        End Property
        Private fHText46 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText46() As String
            Get
                Return fHText46
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText46", fHText46, value)
            End Set
        End Property
        Private fHText47 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText47() As String
            Get
                Return fHText47
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText47", fHText47, value)
            End Set
        End Property
        Private fHText48 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText48() As String
            Get
                Return fHText48
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText48", fHText48, value)
            End Set
        End Property
        Private fHText49 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText49() As String
            Get
                Return fHText49
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText49", fHText49, value)
            End Set
        End Property
        ''' <summary>
        ''' Edits only change memory; nothing reaches the ClientHistory table until the owning
        ''' session or unit of work commits.
        ''' </summary>
        Private fHText50 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText50() As String
            Get
                Return fHText50
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText50", fHText50, value)
            End Set
        End Property
        Private fHText51 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText51() As String
            Get
                Return fHText51
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText51", fHText51, value)
            End Set
        End Property
        Private fHText52 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText52() As String
            Get
                Return fHText52
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText52", fHText52, value)
            End Set
        End Property
        Private fHText53 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText53() As String
            Get
                Return fHText53
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText53", fHText53, value)
            End Set
        End Property
        Private fHText54 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText54() As String
            Get
                Return fHText54
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText54", fHText54, value)
            End Set
        End Property
        ''' <summary>
        ''' Several fields can change before one commit, and all pending edits are then written in
        ''' that single save; changing HText55 and HText56 together results in one update of this
        ''' row.
        ''' </summary>
        Private fHText55 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText55() As String
            Get
                Return fHText55
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText55", fHText55, value)
            End Set
        End Property
        Private fHText56 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText56() As String
            Get
                Return fHText56
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText56", fHText56, value)
            End Set
        End Property
        Private fHText57 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText57() As String
            Get
                Return fHText57
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText57", fHText57, value)
            End Set
        End Property
        Private fHText58 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText58() As String
            Get
                Return fHText58
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText58", fHText58, value)
            End Set
        End Property
        Private fHText59 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText59() As String
            Get
                Return fHText59
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText59", fHText59, value)
            End Set
        End Property
        ''' <summary>
        ''' Size applies per property; removing it from one HText member would map only that column
        ''' with the default length while the rest stay unbounded.
        ''' </summary>
        Private fHText60 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText60() As String
            Get
                Return fHText60
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText60", fHText60, value)
            End Set
        End Property
        Private fHText61 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText61() As String
            Get
                Return fHText61
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText61", fHText61, value)
            End Set
        End Property
        Private fHText62 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText62() As String
            Get
                Return fHText62
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText62", fHText62, value)
            End Set
        End Property
        Private fHText63 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText63() As String
            Get
                Return fHText63
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText63", fHText63, value)
            End Set
        End Property
        Private fHText64 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText64() As String
            Get
                Return fHText64
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText64", fHText64, value)
            End Set
        End Property
        Private fHText65 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText65() As String
            Get
                Return fHText65
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText65", fHText65, value)
            End Set
        End Property
        Private fHText66 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText66() As String
            Get
                Return fHText66
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText66", fHText66, value)
            End Set
        End Property
        Private fHText67 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText67() As String
            Get
                Return fHText67
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText67", fHText67, value)
            End Set
        End Property
        Private fHText68 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText68() As String
            Get
                Return fHText68
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText68", fHText68, value)
            End Set
        End Property
        Private fHText69 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText69() As String
            Get
                Return fHText69
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText69", fHText69, value)
            End Set
        End Property
        ''' <summary>
        ''' Like every numbered member, this property has no Persistent attribute, so its column in
        ''' the ClientHistory table is named HText70.
        ''' </summary>
        Private fHText70 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText70() As String
            Get
                Return fHText70
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText70", fHText70, value)
            End Set
        End Property
        Private fHText71 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText71() As String
            Get
                Return fHText71
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText71", fHText71, value)
            End Set
        End Property
        Private fHText72 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText72() As String
            Get
                Return fHText72
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText72", fHText72, value)
            End Set
        End Property
        Private fHText73 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText73() As String
            Get
                Return fHText73
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText73", fHText73, value)
            End Set
        End Property
        Private fHText74 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText74() As String
            Get
                Return fHText74
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText74", fHText74, value)
            End Set
        End Property
        Private fHText75 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText75() As String
            Get
                Return fHText75
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText75", fHText75, value)
            End Set
        End Property
        Private fHText76 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText76() As String
            Get
                Return fHText76
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText76", fHText76, value)
            End Set
        End Property
        Private fHText77 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText77() As String
            Get
                Return fHText77
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText77", fHText77, value)
            End Set
        End Property
        Private fHText78 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText78() As String
            Get
                Return fHText78
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText78", fHText78, value)
            End Set
        End Property
        Private fHText79 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText79() As String
            Get
                Return fHText79
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText79", fHText79, value)
            End Set
        End Property
        ''' <summary>
        ''' HText80 closes the text run; the next family, HNumeric, starts again at 1, so the suffix
        ''' alone does not identify a field without its prefix.
        ''' </summary>
        Private fHText80 As String
        <Size(SizeAttribute.Unlimited)>
        Public Property HText80() As String
            Get
                Return fHText80
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HText80", fHText80, value)
            End Set
        End Property
        ''' <summary>
        ''' Decimal fields default to 0 on a new object and cannot hold Nothing, so an answer never
        ''' entered and an answer of zero are stored in the same way.
        ''' </summary>
        Private fHNumeric1 As Decimal
        Public Property HNumeric1() As Decimal
            Get
                Return fHNumeric1
            End Get
            Set(ByVal value As Decimal)
                ' Decimals compare by value, so 1.0 and 1.00 are equal; assigning 1.00 over a
                ' stored 1.0 is skipped and does not mark the object modified.
                SetPropertyValue("HNumeric1", fHNumeric1, value)
            End Set
        End Property
        Private fHNumeric2 As Decimal
        Public Property HNumeric2() As Decimal
            Get
                Return fHNumeric2
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric2", fHNumeric2, value)
            End Set
        End Property
        Private fHNumeric3 As Decimal
        Public Property HNumeric3() As Decimal
            Get
                Return fHNumeric3
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric3", fHNumeric3, value)
            End Set
        End Property
        Private fHNumeric4 As Decimal
        Public Property HNumeric4() As Decimal
            Get
                Return fHNumeric4
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric4", fHNumeric4, value)
            End Set
        End Property
        Private fHNumeric5 As Decimal
        Public Property HNumeric5() As Decimal
            Get
                Return fHNumeric5
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric5", fHNumeric5, value)
            End Set
        End Property
        Private fHNumeric6 As Decimal
        Public Property HNumeric6() As Decimal
            Get
                Return fHNumeric6
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric6", fHNumeric6, value)
            End Set
        End Property
        Private fHNumeric7 As Decimal
        ''' <summary>
        ''' The setter does no rounding; the stored scale depends on the column the provider
        ''' creates, and no attribute here sets the precision.
        ''' </summary>
        Public Property HNumeric7() As Decimal
            Get
                Return fHNumeric7
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric7", fHNumeric7, value)
            End Set
        End Property
        Private fHNumeric8 As Decimal
        Public Property HNumeric8() As Decimal
            Get
                Return fHNumeric8
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric8", fHNumeric8, value)
            End Set
        End Property
        Private fHNumeric9 As Decimal
        Public Property HNumeric9() As Decimal
            Get
                Return fHNumeric9
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric9", fHNumeric9, value)
            End Set
        End Property
        Private fHNumeric10 As Decimal
        Public Property HNumeric10() As Decimal
            Get
                Return fHNumeric10
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric10", fHNumeric10, value)
            End Set
        End Property
        Private fHNumeric11 As Decimal
        Public Property HNumeric11() As Decimal
            Get
                Return fHNumeric11
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric11", fHNumeric11, value)
            End Set
        End Property
        Private fHNumeric12 As Decimal
        Public Property HNumeric12() As Decimal
            Get
                Return fHNumeric12
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric12", fHNumeric12, value)
            End Set
        End Property
        Private fHNumeric13 As Decimal
        Public Property HNumeric13() As Decimal
            Get
                Return fHNumeric13
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric13", fHNumeric13, value)
            End Set
        End Property
        Private fHNumeric14 As Decimal
        Public Property HNumeric14() As Decimal
            Get
                Return fHNumeric14
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric14", fHNumeric14, value)
            End Set
        End Property
        Private fHNumeric15 As Decimal
        ''' <summary>
        ''' There is no range check, so negative values are accepted and saved unchanged.
        ''' </summary>
        Public Property HNumeric15() As Decimal
            Get
                Return fHNumeric15
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric15", fHNumeric15, value)
            End Set
        End Property
        Private fHNumeric16 As Decimal
        Public Property HNumeric16() As Decimal
            Get
                Return fHNumeric16
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric16", fHNumeric16, value)
            End Set
        End Property
        Private fHNumeric17 As Decimal
        Public Property HNumeric17() As Decimal
            Get
                Return fHNumeric17
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric17", fHNumeric17, value)
            End Set
        End Property
        Private fHNumeric18 As Decimal
        Public Property HNumeric18() As Decimal
            Get
                Return fHNumeric18
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric18", fHNumeric18, value)
            End Set
        End Property
        Private fHNumeric19 As Decimal
        Public Property HNumeric19() As Decimal
            Get
                Return fHNumeric19
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric19", fHNumeric19, value)
            End Set
        End Property
        Private fHNumeric20 As Decimal
        Public Property HNumeric20() As Decimal
            Get
                Return fHNumeric20
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric20", fHNumeric20, value)
            End Set
        End Property
        Private fHNumeric21 As Decimal
        Public Property HNumeric21() As Decimal
            Get
                Return fHNumeric21
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric21", fHNumeric21, value)
            End Set
        End Property
        Private fHNumeric22 As Decimal
        Public Property HNumeric22() As Decimal
            Get
                Return fHNumeric22
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric22", fHNumeric22, value)
            End Set
        End Property
        Private fHNumeric23 As Decimal
        Public Property HNumeric23() As Decimal
            Get
                Return fHNumeric23
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric23", fHNumeric23, value)
            End Set
        End Property
        Private fHNumeric24 As Decimal
        Public Property HNumeric24() As Decimal
            Get
                Return fHNumeric24
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric24", fHNumeric24, value)
            End Set
        End Property
        Private fHNumeric25 As Decimal
        ''' <summary>
        ''' The HNumeric family runs from 1 to 90 with no gaps, ten more members than HText.
        ''' </summary>
        Public Property HNumeric25() As Decimal
            Get
                Return fHNumeric25
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric25", fHNumeric25, value)
            End Set
        End Property
        Private fHNumeric26 As Decimal
        Public Property HNumeric26() As Decimal
            Get
                Return fHNumeric26
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric26", fHNumeric26, value)
            End Set
        End Property
        Private fHNumeric27 As Decimal
        Public Property HNumeric27() As Decimal
            Get
                Return fHNumeric27
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric27", fHNumeric27, value)
            End Set
        End Property
        Private fHNumeric28 As Decimal
        Public Property HNumeric28() As Decimal
            Get
                Return fHNumeric28
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric28", fHNumeric28, value)
            End Set
        End Property
        Private fHNumeric29 As Decimal
        Public Property HNumeric29() As Decimal
            Get
                Return fHNumeric29
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric29", fHNumeric29, value)
            End Set
        End Property
        Private fHNumeric30 As Decimal
        Public Property HNumeric30() As Decimal
            Get
                Return fHNumeric30
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric30", fHNumeric30, value)
            End Set
        End Property
        Private fHNumeric31 As Decimal
        Public Property HNumeric31() As Decimal
            Get
                Return fHNumeric31
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric31", fHNumeric31, value)
            End Set
        End Property
        Private fHNumeric32 As Decimal
        Public Property HNumeric32() As Decimal
            Get
                Return fHNumeric32
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric32", fHNumeric32, value)
            End Set
        End Property
        Private fHNumeric33 As Decimal
        Public Property HNumeric33() As Decimal
            Get
                Return fHNumeric33
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric33", fHNumeric33, value)
            End Set
        End Property
        Private fHNumeric34 As Decimal
        Public Property HNumeric34() As Decimal
            Get
                Return fHNumeric34
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric34", fHNumeric34, value)
            End Set
        End Property
        Private fHNumeric35 As Decimal
        ''' <summary>
        ''' A filter such as HNumeric35 greater than 0 excludes every row where the value was never
        ''' entered, because those rows hold 0.
        ''' </summary>
        Public Property HNumeric35() As Decimal
            Get
                Return fHNumeric35
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric35", fHNumeric35, value)
            End Set
        End Property
        Private fHNumeric36 As Decimal
        Public Property HNumeric36() As Decimal
            Get
                Return fHNumeric36
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric36", fHNumeric36, value)
            End Set
        End Property
        Private fHNumeric37 As Decimal
        Public Property HNumeric37() As Decimal
            Get
                Return fHNumeric37
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric37", fHNumeric37, value)
            End Set
        End Property
        Private fHNumeric38 As Decimal
        Public Property HNumeric38() As Decimal
            Get
                Return fHNumeric38
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric38", fHNumeric38, value)
            End Set
        End Property
        Private fHNumeric39 As Decimal
        Public Property HNumeric39() As Decimal
            Get
                Return fHNumeric39
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric39", fHNumeric39, value)
            End Set
        End Property
        Private fHNumeric40 As Decimal
        Public Property HNumeric40() As Decimal
            Get
                Return fHNumeric40
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric40", fHNumeric40, value)
            End Set
        End Property
        Private fHNumeric41 As Decimal
        Public Property HNumeric41() As Decimal
            Get
                Return fHNumeric41
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric41", fHNumeric41, value)
            End Set
        End Property
        Private fHNumeric42 As Decimal
        Public Property HNumeric42() As Decimal
            Get
                Return fHNumeric42
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric42", fHNumeric42, value)
            End Set
        End Property
        Private fHNumeric43 As Decimal
        Public Property HNumeric43() As Decimal
            Get
                Return fHNumeric43
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric43", fHNumeric43, value)
            End Set
        End Property
        Private fHNumeric44 As Decimal
        Public Property HNumeric44() As Decimal
            Get
                Return fHNumeric44
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric44", fHNumeric44, value)
            End Set
        End Property
        Private fHNumeric45 As Decimal
        ''' <summary>
        ''' Arithmetic across fields, such as a total of HNumeric45 and HNumeric46, treats untouched
        ''' fields as 0 and so needs no null checks.
        ''' </summary>
        Public Property HNumeric45() As Decimal
            Get
                Return fHNumeric45
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric45", fHNumeric45, value)
            End Set
        End Property
        Private fHNumeric46 As Decimal
        Public Property HNumeric46() As Decimal
            Get
                Return fHNumeric46
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric46", fHNumeric46, value)
            End Set
        End Property
        Private fHNumeric47 As Decimal
        Public Property HNumeric47() As Decimal
            Get
                Return fHNumeric47
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric47", fHNumeric47, value)
            End Set
        End Property
        Private fHNumeric48 As Decimal
        Public Property HNumeric48() As Decimal
            Get
                Return fHNumeric48
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric48", fHNumeric48, value)
            End Set
        End Property
        Private fHNumeric49 As Decimal
        Public Property HNumeric49() As Decimal
            Get
                Return fHNumeric49
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric49", fHNumeric49, value)
            End Set
        End Property
        Private fHNumeric50 As Decimal
        Public Property HNumeric50() As Decimal
            Get
                Return fHNumeric50
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric50", fHNumeric50, value)
            End Set
        End Property
        Private fHNumeric51 As Decimal
        Public Property HNumeric51() As Decimal
            Get
                Return fHNumeric51
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric51", fHNumeric51, value)
            End Set
        End Property
        Private fHNumeric52 As Decimal
        Public Property HNumeric52() As Decimal
            Get
                Return fHNumeric52
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric52", fHNumeric52, value)
            End Set
        End Property
        Private fHNumeric53 As Decimal
        Public Property HNumeric53() As Decimal
            Get
                Return fHNumeric53
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric53", fHNumeric53, value)
            End Set
        End Property
        Private fHNumeric54 As Decimal
        Public Property HNumeric54() As Decimal
            Get
                Return fHNumeric54
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric54", fHNumeric54, value)
            End Set
        End Property
        Private fHNumeric55 As Decimal
        ''' <summary>
        ''' Decimal holds base-ten values exactly, so a value such as 0.1 is not subject to the
        ''' binary rounding a Double would add.
        ''' </summary>
        Public Property HNumeric55() As Decimal
            Get
                Return fHNumeric55
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric55", fHNumeric55, value)
            End Set
        End Property
        Private fHNumeric56 As Decimal
        Public Property HNumeric56() As Decimal
            Get
                Return fHNumeric56
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric56", fHNumeric56, value)
            End Set
        End Property
        Private fHNumeric57 As Decimal
        Public Property HNumeric57() As Decimal
            Get
                Return fHNumeric57
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric57", fHNumeric57, value)
            End Set
        End Property
        Private fHNumeric58 As Decimal
        Public Property HNumeric58() As Decimal
            Get
                Return fHNumeric58
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric58", fHNumeric58, value)
            End Set
        End Property
        Private fHNumeric59 As Decimal
        Public Property HNumeric59() As Decimal
            Get
                Return fHNumeric59
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric59", fHNumeric59, value)
            End Set
        End Property
        Private fHNumeric60 As Decimal
        Public Property HNumeric60() As Decimal
            Get
                Return fHNumeric60
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric60", fHNumeric60, value)
            End Set
        End Property
        Private fHNumeric61 As Decimal
        Public Property HNumeric61() As Decimal
            Get
                Return fHNumeric61
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric61", fHNumeric61, value)
            End Set
        End Property
        Private fHNumeric62 As Decimal
        Public Property HNumeric62() As Decimal
            Get
                Return fHNumeric62
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric62", fHNumeric62, value)
            End Set
        End Property
        Private fHNumeric63 As Decimal
        Public Property HNumeric63() As Decimal
            Get
                Return fHNumeric63
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric63", fHNumeric63, value)
            End Set
        End Property
        Private fHNumeric64 As Decimal
        Public Property HNumeric64() As Decimal
            Get
                Return fHNumeric64
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric64", fHNumeric64, value)
            End Set
        End Property
        Private fHNumeric65 As Decimal
        ''' <summary>
        ''' Assigning from a Double needs an explicit conversion under Option Strict On, because
        ''' Double to Decimal is a narrowing conversion.
        ''' </summary>
        Public Property HNumeric65() As Decimal
            Get
                Return fHNumeric65
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric65", fHNumeric65, value)
            End Set
        End Property
        Private fHNumeric66 As Decimal
        Public Property HNumeric66() As Decimal
            Get
                Return fHNumeric66
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric66", fHNumeric66, value)
            End Set
        End Property
        Private fHNumeric67 As Decimal
        Public Property HNumeric67() As Decimal
            Get
                Return fHNumeric67
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric67", fHNumeric67, value)
            End Set
        End Property
        Private fHNumeric68 As Decimal
        Public Property HNumeric68() As Decimal
            Get
                Return fHNumeric68
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric68", fHNumeric68, value)
            End Set
        End Property
        Private fHNumeric69 As Decimal
        Public Property HNumeric69() As Decimal
            Get
                Return fHNumeric69
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric69", fHNumeric69, value)
            End Set
        End Property
        Private fHNumeric70 As Decimal
        Public Property HNumeric70() As Decimal
            Get
                Return fHNumeric70
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric70", fHNumeric70, value)
            End Set
        End Property
        Private fHNumeric71 As Decimal
        Public Property HNumeric71() As Decimal
            Get
                Return fHNumeric71
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric71", fHNumeric71, value)
            End Set
        End Property
        Private fHNumeric72 As Decimal
        Public Property HNumeric72() As Decimal
            Get
                Return fHNumeric72
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric72", fHNumeric72, value)
            End Set
        End Property
        Private fHNumeric73 As Decimal
        Public Property HNumeric73() As Decimal
            Get
                Return fHNumeric73
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric73", fHNumeric73, value)
            End Set
        End Property
        Private fHNumeric74 As Decimal
        Public Property HNumeric74() As Decimal
            Get
                Return fHNumeric74
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric74", fHNumeric74, value)
            End Set
        End Property
        Private fHNumeric75 As Decimal
        ''' <summary>
        ''' Column names follow the property names here as well, so this value is stored in the
        ''' HNumeric75 column.
        ''' </summary>
        Public Property HNumeric75() As Decimal
            Get
                Return fHNumeric75
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric75", fHNumeric75, value)
            End Set
        End Property
        Private fHNumeric76 As Decimal
        Public Property HNumeric76() As Decimal
            Get
                Return fHNumeric76
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric76", fHNumeric76, value)
            End Set
        End Property
        Private fHNumeric77 As Decimal
        Public Property HNumeric77() As Decimal
            Get
                Return fHNumeric77
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric77", fHNumeric77, value)
            End Set
        End Property
        Private fHNumeric78 As Decimal
        Public Property HNumeric78() As Decimal
            Get
                Return fHNumeric78
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric78", fHNumeric78, value)
            End Set
        End Property
        Private fHNumeric79 As Decimal
        Public Property HNumeric79() As Decimal
            Get
                Return fHNumeric79
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric79", fHNumeric79, value)
            End Set
        End Property
        Private fHNumeric80 As Decimal
        Public Property HNumeric80() As Decimal
            Get
                Return fHNumeric80
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric80", fHNumeric80, value)
            End Set
        End Property
        Private fHNumeric81 As Decimal
        Public Property HNumeric81() As Decimal
            Get
                Return fHNumeric81
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric81", fHNumeric81, value)
            End Set
        End Property
        Private fHNumeric82 As Decimal
        Public Property HNumeric82() As Decimal
            Get
                Return fHNumeric82
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric82", fHNumeric82, value)
            End Set
        End Property
        Private fHNumeric83 As Decimal
        Public Property HNumeric83() As Decimal
            Get
                Return fHNumeric83
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric83", fHNumeric83, value)
            End Set
        End Property
        Private fHNumeric84 As Decimal
        Public Property HNumeric84() As Decimal
            Get
                Return fHNumeric84
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric84", fHNumeric84, value)
            End Set
        End Property
        Private fHNumeric85 As Decimal
        Public Property HNumeric85() As Decimal
            Get
                Return fHNumeric85
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric85", fHNumeric85, value)
            End Set
        End Property
        Private fHNumeric86 As Decimal
        Public Property HNumeric86() As Decimal
            Get
                Return fHNumeric86
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric86", fHNumeric86, value)
            End Set
        End Property
        Private fHNumeric87 As Decimal
        Public Property HNumeric87() As Decimal
            Get
                Return fHNumeric87
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric87", fHNumeric87, value)
            End Set
        End Property
        Private fHNumeric88 As Decimal
        Public Property HNumeric88() As Decimal
            Get
                Return fHNumeric88
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric88", fHNumeric88, value)
            End Set
        End Property
        Private fHNumeric89 As Decimal
        Public Property HNumeric89() As Decimal
            Get
                Return fHNumeric89
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric89", fHNumeric89, value)
            End Set
        End Property
        Private fHNumeric90 As Decimal
        ''' <summary>
        ''' HNumeric90 is the last decimal; loops over this family must stop at 90, because a name
        ''' built as HNumeric91 would not resolve to any member.
        ''' </summary>
        Public Property HNumeric90() As Decimal
            Get
                Return fHNumeric90
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("HNumeric90", fHNumeric90, value)
            End Set
        End Property
        ''' <summary>
        ''' Booleans default to False, so a new record saved without touching HBool1 stores False;
        ''' the row cannot show that the question was never answered.
        ''' </summary>
        Private fHBool1 As Boolean
        Public Property HBool1() As Boolean
            Get
                Return fHBool1
            End Get
            Set(ByVal value As Boolean)
                ' Toggling from False to True and back raises two change notifications and leaves
                ' the object marked modified even though the final value matches the stored one.
                SetPropertyValue("HBool1", fHBool1, value)
            End Set
        End Property
        Private fHBool2 As Boolean
        Public Property HBool2() As Boolean
            Get
                Return fHBool2
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool2", fHBool2, value)
            End Set
        End Property
        Private fHBool3 As Boolean
        Public Property HBool3() As Boolean
            Get
                Return fHBool3
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool3", fHBool3, value)
            End Set
        End Property
        Private fHBool4 As Boolean
        Public Property HBool4() As Boolean
            Get
                Return fHBool4
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool4", fHBool4, value)
            End Set
        End Property
        Private fHBool5 As Boolean
        Public Property HBool5() As Boolean
            Get
                Return fHBool5
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool5", fHBool5, value)
            End Set
        End Property
        Private fHBool6 As Boolean
        Public Property HBool6() As Boolean
            Get
                Return fHBool6
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool6", fHBool6, value)
            End Set
        End Property
        Private fHBool7 As Boolean
        Public Property HBool7() As Boolean
            Get
                Return fHBool7
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool7", fHBool7, value)
            End Set
        End Property
        Private fHBool8 As Boolean
        Public Property HBool8() As Boolean
            Get
                Return fHBool8
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool8", fHBool8, value)
            End Set
        End Property
        Private fHBool9 As Boolean
        Public Property HBool9() As Boolean
            Get
                Return fHBool9
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool9", fHBool9, value)
            End Set
        End Property
        Private fHBool10 As Boolean
        ''' <summary>
        ''' A criterion for ticked flags compares the member with True, for example New
        ''' BinaryOperator(ClientHistory.Fields.HBool10FieldName, True).
        ''' </summary>
        Public Property HBool10() As Boolean
            Get
                Return fHBool10
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool10", fHBool10, value)
            End Set
        End Property
        Private fHBool11 As Boolean
        Public Property HBool11() As Boolean
            Get
                Return fHBool11
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool11", fHBool11, value)
            End Set
        End Property
        Private fHBool12 As Boolean
        Public Property HBool12() As Boolean
            Get
                Return fHBool12
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool12", fHBool12, value)
            End Set
        End Property
        Private fHBool13 As Boolean
        Public Property HBool13() As Boolean
            Get
                Return fHBool13
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool13", fHBool13, value)
            End Set
        End Property
        Private fHBool14 As Boolean
        Public Property HBool14() As Boolean
            Get
                Return fHBool14
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool14", fHBool14, value)
            End Set
        End Property
        Private fHBool15 As Boolean
        Public Property HBool15() As Boolean
            Get
                Return fHBool15
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool15", fHBool15, value)
            End Set
        End Property
        Private fHBool16 As Boolean
        Public Property HBool16() As Boolean
            Get
                Return fHBool16
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool16", fHBool16, value)
            End Set
        End Property
        Private fHBool17 As Boolean
        Public Property HBool17() As Boolean
            Get
                Return fHBool17
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool17", fHBool17, value)
            End Set
        End Property
        Private fHBool18 As Boolean
        Public Property HBool18() As Boolean
            Get
                Return fHBool18
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool18", fHBool18, value)
            End Set
        End Property
        Private fHBool19 As Boolean
        Public Property HBool19() As Boolean
            Get
                Return fHBool19
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool19", fHBool19, value)
            End Set
        End Property
        Private fHBool20 As Boolean
        Public Property HBool20() As Boolean
            Get
                Return fHBool20
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool20", fHBool20, value)
            End Set
        End Property
        Private fHBool21 As Boolean
        Public Property HBool21() As Boolean
            Get
                Return fHBool21
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool21", fHBool21, value)
            End Set
        End Property
        Private fHBool22 As Boolean
        Public Property HBool22() As Boolean
            Get
                Return fHBool22
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool22", fHBool22, value)
            End Set
        End Property
        Private fHBool23 As Boolean
        Public Property HBool23() As Boolean
            Get
                Return fHBool23
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool23", fHBool23, value)
            End Set
        End Property
        Private fHBool24 As Boolean
        Public Property HBool24() As Boolean
            Get
                Return fHBool24
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool24", fHBool24, value)
            End Set
        End Property
        Private fHBool25 As Boolean
        Public Property HBool25() As Boolean
            Get
                Return fHBool25
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool25", fHBool25, value)
            End Set
        End Property
        Private fHBool26 As Boolean
        Public Property HBool26() As Boolean
            Get
                Return fHBool26
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool26", fHBool26, value)
            End Set
        End Property
        Private fHBool27 As Boolean
        Public Property HBool27() As Boolean
            Get
                Return fHBool27
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool27", fHBool27, value)
            End Set
        End Property
        Private fHBool28 As Boolean
        Public Property HBool28() As Boolean
            Get
                Return fHBool28
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool28", fHBool28, value)
            End Set
        End Property
        Private fHBool29 As Boolean
        Public Property HBool29() As Boolean
            Get
                Return fHBool29
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool29", fHBool29, value)
            End Set
        End Property
        Private fHBool30 As Boolean
        ''' <summary>
        ''' HBool is the largest family, with 115 members numbered 1 to 115 and no gaps.
        ''' </summary>
        Public Property HBool30() As Boolean
            Get
                Return fHBool30
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool30", fHBool30, value)
            End Set
        End Property
        Private fHBool31 As Boolean
        Public Property HBool31() As Boolean
            Get
                Return fHBool31
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool31", fHBool31, value)
            End Set
        End Property
        Private fHBool32 As Boolean
        Public Property HBool32() As Boolean
            Get
                Return fHBool32
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool32", fHBool32, value)
            End Set
        End Property
        Private fHBool33 As Boolean
        Public Property HBool33() As Boolean
            Get
                Return fHBool33
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool33", fHBool33, value)
            End Set
        End Property
        Private fHBool34 As Boolean
        Public Property HBool34() As Boolean
            Get
                Return fHBool34
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool34", fHBool34, value)
            End Set
        End Property
        Private fHBool35 As Boolean
        Public Property HBool35() As Boolean
            Get
                Return fHBool35
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool35", fHBool35, value)
            End Set
        End Property
        Private fHBool36 As Boolean
        Public Property HBool36() As Boolean
            Get
                Return fHBool36
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool36", fHBool36, value)
            End Set
        End Property
        Private fHBool37 As Boolean
        Public Property HBool37() As Boolean
            Get
                Return fHBool37
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool37", fHBool37, value)
            End Set
        End Property
        Private fHBool38 As Boolean
        Public Property HBool38() As Boolean
            Get
                Return fHBool38
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool38", fHBool38, value)
            End Set
        End Property
        Private fHBool39 As Boolean
        Public Property HBool39() As Boolean
            Get
                Return fHBool39
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool39", fHBool39, value)
            End Set
        End Property
        Private fHBool40 As Boolean
        ''' <summary>
        ''' Counting how many flags are set means reading each member in turn; the flags are
        ''' separate columns, not one combined bit field.
        ''' </summary>
        Public Property HBool40() As Boolean
            Get
                Return fHBool40
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool40", fHBool40, value)
            End Set
        End Property
        Private fHBool41 As Boolean
        Public Property HBool41() As Boolean
            Get
                Return fHBool41
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool41", fHBool41, value)
            End Set
        End Property
        Private fHBool42 As Boolean
        Public Property HBool42() As Boolean
            Get
                Return fHBool42
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool42", fHBool42, value)
            End Set
        End Property
        Private fHBool43 As Boolean
        Public Property HBool43() As Boolean
            Get
                Return fHBool43
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool43", fHBool43, value)
            End Set
        End Property
        Private fHBool44 As Boolean
        Public Property HBool44() As Boolean
            Get
                Return fHBool44
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool44", fHBool44, value)
            End Set
        End Property
        Private fHBool45 As Boolean
        Public Property HBool45() As Boolean
            Get
                Return fHBool45
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool45", fHBool45, value)
            End Set
        End Property
        Private fHBool46 As Boolean
        Public Property HBool46() As Boolean
            Get
                Return fHBool46
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool46", fHBool46, value)
            End Set
        End Property
        Private fHBool47 As Boolean
        Public Property HBool47() As Boolean
            Get
                Return fHBool47
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool47", fHBool47, value)
            End Set
        End Property
        Private fHBool48 As Boolean
        Public Property HBool48() As Boolean
            Get
                Return fHBool48
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool48", fHBool48, value)
            End Set
        End Property
        Private fHBool49 As Boolean
        Public Property HBool49() As Boolean
            Get
                Return fHBool49
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool49", fHBool49, value)
            End Set
        End Property
        Private fHBool50 As Boolean
        Public Property HBool50() As Boolean
            Get
                Return fHBool50
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool50", fHBool50, value)
            End Set
        End Property
        Private fHBool51 As Boolean
        Public Property HBool51() As Boolean
            Get
                Return fHBool51
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool51", fHBool51, value)
            End Set
        End Property
        Private fHBool52 As Boolean
        Public Property HBool52() As Boolean
            Get
                Return fHBool52
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool52", fHBool52, value)
            End Set
        End Property
        Private fHBool53 As Boolean
        Public Property HBool53() As Boolean
            Get
                Return fHBool53
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool53", fHBool53, value)
            End Set
        End Property
        Private fHBool54 As Boolean
        Public Property HBool54() As Boolean
            Get
                Return fHBool54
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool54", fHBool54, value)
            End Set
        End Property
        Private fHBool55 As Boolean
        Public Property HBool55() As Boolean
            Get
                Return fHBool55
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool55", fHBool55, value)
            End Set
        End Property
        Private fHBool56 As Boolean
        Public Property HBool56() As Boolean
            Get
                Return fHBool56
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool56", fHBool56, value)
            End Set
        End Property
        Private fHBool57 As Boolean
        Public Property HBool57() As Boolean
            Get
                Return fHBool57
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool57", fHBool57, value)
            End Set
        End Property
        Private fHBool58 As Boolean
        Public Property HBool58() As Boolean
            Get
                Return fHBool58
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool58", fHBool58, value)
            End Set
        End Property
        Private fHBool59 As Boolean
        Public Property HBool59() As Boolean
            Get
                Return fHBool59
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool59", fHBool59, value)
            End Set
        End Property
        Private fHBool60 As Boolean
        ''' <summary>
        ''' Assigning True where True is already held is skipped by SetPropertyValue, so writing
        ''' saved values back onto a loaded record does not by itself mark it modified.
        ''' </summary>
        Public Property HBool60() As Boolean
            Get
                Return fHBool60
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool60", fHBool60, value)
            End Set
        End Property
        Private fHBool61 As Boolean
        Public Property HBool61() As Boolean
            Get
                Return fHBool61
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool61", fHBool61, value)
            End Set
        End Property
        Private fHBool62 As Boolean
        Public Property HBool62() As Boolean
            Get
                Return fHBool62
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool62", fHBool62, value)
            End Set
        End Property
        Private fHBool63 As Boolean
        Public Property HBool63() As Boolean
            Get
                Return fHBool63
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool63", fHBool63, value)
            End Set
        End Property
        Private fHBool64 As Boolean
        Public Property HBool64() As Boolean
            Get
                Return fHBool64
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool64", fHBool64, value)
            End Set
        End Property
        Private fHBool65 As Boolean
        Public Property HBool65() As Boolean
            Get
                Return fHBool65
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool65", fHBool65, value)
            End Set
        End Property
        Private fHBool66 As Boolean
        Public Property HBool66() As Boolean
            Get
                Return fHBool66
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool66", fHBool66, value)
            End Set
        End Property
        Private fHBool67 As Boolean
        Public Property HBool67() As Boolean
            Get
                Return fHBool67
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool67", fHBool67, value)
            End Set
        End Property
        Private fHBool68 As Boolean
        Public Property HBool68() As Boolean
            Get
                Return fHBool68
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool68", fHBool68, value)
            End Set
        End Property
        Private fHBool69 As Boolean
        Public Property HBool69() As Boolean
            Get
                Return fHBool69
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool69", fHBool69, value)
            End Set
        End Property
        Private fHBool70 As Boolean
        ''' <summary>
        ''' Assigning the literal Nothing to a Boolean in VB gives False, so a cleared value passed
        ''' as Nothing ends up stored as False.
        ''' </summary>
        Public Property HBool70() As Boolean
            Get
                Return fHBool70
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool70", fHBool70, value)
            End Set
        End Property
        Private fHBool71 As Boolean
        Public Property HBool71() As Boolean
            Get
                Return fHBool71
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool71", fHBool71, value)
            End Set
        End Property
        Private fHBool72 As Boolean
        Public Property HBool72() As Boolean
            Get
                Return fHBool72
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool72", fHBool72, value)
            End Set
        End Property
        Private fHBool73 As Boolean
        Public Property HBool73() As Boolean
            Get
                Return fHBool73
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool73", fHBool73, value)
            End Set
        End Property
        Private fHBool74 As Boolean
        Public Property HBool74() As Boolean
            Get
                Return fHBool74
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool74", fHBool74, value)
            End Set
        End Property
        Private fHBool75 As Boolean
        Public Property HBool75() As Boolean
            Get
                Return fHBool75
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool75", fHBool75, value)
            End Set
        End Property
        Private fHBool76 As Boolean
        Public Property HBool76() As Boolean
            Get
                Return fHBool76
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool76", fHBool76, value)
            End Set
        End Property
        Private fHBool77 As Boolean
        Public Property HBool77() As Boolean
            Get
                Return fHBool77
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool77", fHBool77, value)
            End Set
        End Property
        Private fHBool78 As Boolean
        Public Property HBool78() As Boolean
            Get
                Return fHBool78
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool78", fHBool78, value)
            End Set
        End Property
        Private fHBool79 As Boolean
        Public Property HBool79() As Boolean
            Get
                Return fHBool79
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool79", fHBool79, value)
            End Set
        End Property
        Private fHBool80 As Boolean
        Public Property HBool80() As Boolean
            Get
                Return fHBool80
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool80", fHBool80, value)
            End Set
        End Property
        Private fHBool81 As Boolean
        Public Property HBool81() As Boolean
            Get
                Return fHBool81
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool81", fHBool81, value)
            End Set
        End Property
        Private fHBool82 As Boolean
        Public Property HBool82() As Boolean
            Get
                Return fHBool82
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool82", fHBool82, value)
            End Set
        End Property
        Private fHBool83 As Boolean
        Public Property HBool83() As Boolean
            Get
                Return fHBool83
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool83", fHBool83, value)
            End Set
        End Property
        Private fHBool84 As Boolean
        Public Property HBool84() As Boolean
            Get
                Return fHBool84
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool84", fHBool84, value)
            End Set
        End Property
        Private fHBool85 As Boolean
        Public Property HBool85() As Boolean
            Get
                Return fHBool85
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool85", fHBool85, value)
            End Set
        End Property
        Private fHBool86 As Boolean
        Public Property HBool86() As Boolean
            Get
                Return fHBool86
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool86", fHBool86, value)
            End Set
        End Property
        Private fHBool87 As Boolean
        Public Property HBool87() As Boolean
            Get
                Return fHBool87
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool87", fHBool87, value)
            End Set
        End Property
        Private fHBool88 As Boolean
        Public Property HBool88() As Boolean
            Get
                Return fHBool88
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool88", fHBool88, value)
            End Set
        End Property
        Private fHBool89 As Boolean
        Public Property HBool89() As Boolean
            Get
                Return fHBool89
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool89", fHBool89, value)
            End Set
        End Property
        Private fHBool90 As Boolean
        Public Property HBool90() As Boolean
            Get
                Return fHBool90
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool90", fHBool90, value)
            End Set
        End Property
        Private fHBool91 As Boolean
        Public Property HBool91() As Boolean
            Get
                Return fHBool91
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool91", fHBool91, value)
            End Set
        End Property
        Private fHBool92 As Boolean
        Public Property HBool92() As Boolean
            Get
                Return fHBool92
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool92", fHBool92, value)
            End Set
        End Property
        Private fHBool93 As Boolean
        Public Property HBool93() As Boolean
            Get
                Return fHBool93
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool93", fHBool93, value)
            End Set
        End Property
        Private fHBool94 As Boolean
        Public Property HBool94() As Boolean
            Get
                Return fHBool94
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool94", fHBool94, value)
            End Set
        End Property
        Private fHBool95 As Boolean
        Public Property HBool95() As Boolean
            Get
                Return fHBool95
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool95", fHBool95, value)
            End Set
        End Property
        Private fHBool96 As Boolean
        Public Property HBool96() As Boolean
            Get
                Return fHBool96
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool96", fHBool96, value)
            End Set
        End Property
        Private fHBool97 As Boolean
        Public Property HBool97() As Boolean
            Get
                Return fHBool97
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool97", fHBool97, value)
            End Set
        End Property
        Private fHBool98 As Boolean
        Public Property HBool98() As Boolean
            Get
                Return fHBool98
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool98", fHBool98, value)
            End Set
        End Property
        Private fHBool99 As Boolean
        Public Property HBool99() As Boolean
            Get
                Return fHBool99
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool99", fHBool99, value)
            End Set
        End Property
        Private fHBool100 As Boolean
        ''' <summary>
        ''' From 100 upward the suffixes have three digits, so sorting member names as text puts
        ''' HBool100 between HBool10 and HBool11; order by the parsed number instead.
        ''' </summary>
        Public Property HBool100() As Boolean
            Get
                Return fHBool100
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool100", fHBool100, value)
            End Set
        End Property
        Private fHBool101 As Boolean
        Public Property HBool101() As Boolean
            Get
                Return fHBool101
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool101", fHBool101, value)
            End Set
        End Property
        Private fHBool102 As Boolean
        Public Property HBool102() As Boolean
            Get
                Return fHBool102
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool102", fHBool102, value)
            End Set
        End Property
        Private fHBool103 As Boolean
        Public Property HBool103() As Boolean
            Get
                Return fHBool103
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool103", fHBool103, value)
            End Set
        End Property
        Private fHBool104 As Boolean
        Public Property HBool104() As Boolean
            Get
                Return fHBool104
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool104", fHBool104, value)
            End Set
        End Property
        Private fHBool105 As Boolean
        Public Property HBool105() As Boolean
            Get
                Return fHBool105
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool105", fHBool105, value)
            End Set
        End Property
        Private fHBool106 As Boolean
        Public Property HBool106() As Boolean
            Get
                Return fHBool106
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool106", fHBool106, value)
            End Set
        End Property
        Private fHBool107 As Boolean
        Public Property HBool107() As Boolean
            Get
                Return fHBool107
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool107", fHBool107, value)
            End Set
        End Property
        Private fHBool108 As Boolean
        Public Property HBool108() As Boolean
            Get
                Return fHBool108
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool108", fHBool108, value)
            End Set
        End Property
        Private fHBool109 As Boolean
        Public Property HBool109() As Boolean
            Get
                Return fHBool109
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool109", fHBool109, value)
            End Set
        End Property
        Private fHBool110 As Boolean
        Public Property HBool110() As Boolean
            Get
                Return fHBool110
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool110", fHBool110, value)
            End Set
        End Property
        Private fHBool111 As Boolean
        Public Property HBool111() As Boolean
            Get
                Return fHBool111
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool111", fHBool111, value)
            End Set
        End Property
        Private fHBool112 As Boolean
        Public Property HBool112() As Boolean
            Get
                Return fHBool112
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool112", fHBool112, value)
            End Set
        End Property
        Private fHBool113 As Boolean
        Public Property HBool113() As Boolean
            Get
                Return fHBool113
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool113", fHBool113, value)
            End Set
        End Property
        Private fHBool114 As Boolean
        Public Property HBool114() As Boolean
            Get
                Return fHBool114
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool114", fHBool114, value)
            End Set
        End Property
        Private fHBool115 As Boolean
        ''' <summary>
        ''' HBool115 ends the flag run, and the date family follows.
        ''' </summary>
        Public Property HBool115() As Boolean
            Get
                Return fHBool115
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("HBool115", fHBool115, value)
            End Set
        End Property
        ''' <summary>
        ''' DateTime cannot be Nothing, so an unset date holds DateTime.MinValue in memory; compare
        ''' with DateTime.MinValue to tell an unset date from a real one before formatting it.
        ''' </summary>
        Private fHDate1 As DateTime
        Public Property HDate1() As DateTime
            Get
                Return fHDate1
            End Get
            Set(ByVal value As DateTime)
                ' DateTime equality compares ticks and ignores Kind, so assigning the same instant
                ' with a different Kind is not treated as a change.
                SetPropertyValue("HDate1", fHDate1, value)
            End Set
        End Property
        Private fHDate2 As DateTime
        Public Property HDate2() As DateTime
            Get
                Return fHDate2
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate2", fHDate2, value)
            End Set
        End Property
        Private fHDate3 As DateTime
        Public Property HDate3() As DateTime
            Get
                Return fHDate3
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate3", fHDate3, value)
            End Set
        End Property
        Private fHDate4 As DateTime
        Public Property HDate4() As DateTime
            Get
                Return fHDate4
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate4", fHDate4, value)
            End Set
        End Property
        Private fHDate5 As DateTime
        Public Property HDate5() As DateTime
            Get
                Return fHDate5
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate5", fHDate5, value)
            End Set
        End Property
        Private fHDate6 As DateTime
        Public Property HDate6() As DateTime
            Get
                Return fHDate6
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate6", fHDate6, value)
            End Set
        End Property
        Private fHDate7 As DateTime
        Public Property HDate7() As DateTime
            Get
                Return fHDate7
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate7", fHDate7, value)
            End Set
        End Property
        Private fHDate8 As DateTime
        Public Property HDate8() As DateTime
            Get
                Return fHDate8
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate8", fHDate8, value)
            End Set
        End Property
        Private fHDate9 As DateTime
        Public Property HDate9() As DateTime
            Get
                Return fHDate9
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate9", fHDate9, value)
            End Set
        End Property
        Private fHDate10 As DateTime
        ''' <summary>
        ''' Values keep their time of day; a value taken from DateTime.Now keeps hours and minutes,
        ''' so a filter for one day needs a range from that midnight to the next.
        ''' </summary>
        Public Property HDate10() As DateTime
            Get
                Return fHDate10
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate10", fHDate10, value)
            End Set
        End Property
        Private fHDate11 As DateTime
        Public Property HDate11() As DateTime
            Get
                Return fHDate11
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate11", fHDate11, value)
            End Set
        End Property
        Private fHDate12 As DateTime
        Public Property HDate12() As DateTime
            Get
                Return fHDate12
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate12", fHDate12, value)
            End Set
        End Property
        Private fHDate13 As DateTime
        Public Property HDate13() As DateTime
            Get
                Return fHDate13
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate13", fHDate13, value)
            End Set
        End Property
        Private fHDate14 As DateTime
        Public Property HDate14() As DateTime
            Get
                Return fHDate14
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate14", fHDate14, value)
            End Set
        End Property
        Private fHDate15 As DateTime
        Public Property HDate15() As DateTime
            Get
                Return fHDate15
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate15", fHDate15, value)
            End Set
        End Property
        Private fHDate16 As DateTime
        Public Property HDate16() As DateTime
            Get
                Return fHDate16
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate16", fHDate16, value)
            End Set
        End Property
        Private fHDate17 As DateTime
        Public Property HDate17() As DateTime
            Get
                Return fHDate17
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate17", fHDate17, value)
            End Set
        End Property
        Private fHDate18 As DateTime
        Public Property HDate18() As DateTime
            Get
                Return fHDate18
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate18", fHDate18, value)
            End Set
        End Property
        Private fHDate19 As DateTime
        Public Property HDate19() As DateTime
            Get
                Return fHDate19
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate19", fHDate19, value)
            End Set
        End Property
        Private fHDate20 As DateTime
        ''' <summary>
        ''' The HDate family runs from 1 to 40 with no gaps, the smallest of the four families.
        ''' </summary>
        Public Property HDate20() As DateTime
            Get
                Return fHDate20
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate20", fHDate20, value)
            End Set
        End Property
        Private fHDate21 As DateTime
        Public Property HDate21() As DateTime
            Get
                Return fHDate21
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate21", fHDate21, value)
            End Set
        End Property
        Private fHDate22 As DateTime
        Public Property HDate22() As DateTime
            Get
                Return fHDate22
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate22", fHDate22, value)
            End Set
        End Property
        Private fHDate23 As DateTime
        Public Property HDate23() As DateTime
            Get
                Return fHDate23
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate23", fHDate23, value)
            End Set
        End Property
        Private fHDate24 As DateTime
        Public Property HDate24() As DateTime
            Get
                Return fHDate24
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate24", fHDate24, value)
            End Set
        End Property
        Private fHDate25 As DateTime
        Public Property HDate25() As DateTime
            Get
                Return fHDate25
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate25", fHDate25, value)
            End Set
        End Property
        Private fHDate26 As DateTime
        Public Property HDate26() As DateTime
            Get
                Return fHDate26
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate26", fHDate26, value)
            End Set
        End Property
        Private fHDate27 As DateTime
        Public Property HDate27() As DateTime
            Get
                Return fHDate27
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate27", fHDate27, value)
            End Set
        End Property
        Private fHDate28 As DateTime
        Public Property HDate28() As DateTime
            Get
                Return fHDate28
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate28", fHDate28, value)
            End Set
        End Property
        Private fHDate29 As DateTime
        Public Property HDate29() As DateTime
            Get
                Return fHDate29
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate29", fHDate29, value)
            End Set
        End Property
        Private fHDate30 As DateTime
        ''' <summary>
        ''' No time-zone conversion happens here; the value is kept exactly as the caller supplies
        ''' it.
        ''' </summary>
        Public Property HDate30() As DateTime
            Get
                Return fHDate30
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate30", fHDate30, value)
            End Set
        End Property
        Private fHDate31 As DateTime
        Public Property HDate31() As DateTime
            Get
                Return fHDate31
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate31", fHDate31, value)
            End Set
        End Property
        Private fHDate32 As DateTime
        Public Property HDate32() As DateTime
            Get
                Return fHDate32
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate32", fHDate32, value)
            End Set
        End Property
        Private fHDate33 As DateTime
        Public Property HDate33() As DateTime
            Get
                Return fHDate33
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate33", fHDate33, value)
            End Set
        End Property
        Private fHDate34 As DateTime
        Public Property HDate34() As DateTime
            Get
                Return fHDate34
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate34", fHDate34, value)
            End Set
        End Property
        Private fHDate35 As DateTime
        Public Property HDate35() As DateTime
            Get
                Return fHDate35
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate35", fHDate35, value)
            End Set
        End Property
        Private fHDate36 As DateTime
        Public Property HDate36() As DateTime
            Get
                Return fHDate36
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate36", fHDate36, value)
            End Set
        End Property
        Private fHDate37 As DateTime
        Public Property HDate37() As DateTime
            Get
                Return fHDate37
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate37", fHDate37, value)
            End Set
        End Property
        Private fHDate38 As DateTime
        Public Property HDate38() As DateTime
            Get
                Return fHDate38
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate38", fHDate38, value)
            End Set
        End Property
        Private fHDate39 As DateTime
        Public Property HDate39() As DateTime
            Get
                Return fHDate39
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate39", fHDate39, value)
            End Set
        End Property
        Private fHDate40 As DateTime
        ''' <summary>
        ''' HDate40 is the last persistent member of the class.
        ''' </summary>
        Public Property HDate40() As DateTime
            Get
                Return fHDate40
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("HDate40", fHDate40, value)
            End Set
        End Property
        ''' <summary>
        ''' Binds the new object to the given session, which resolves references such as Client and
        ''' later saves this row.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Uses XPO's shared default session; a Client assigned to an object made this way must
        ''' come from that same session.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Called once when a new record is created, before any caller sets a field; the base runs
        ''' first so its own setup is done before the key is written.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            ClientHistoryGUID = Guid.NewGuid()
        End Sub
        ''' <summary>
        ''' Shared cache of the FieldsClass instance, created the first time Fields is read and
        ''' reused after that.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows hides the base Fields, so ClientHistory.Fields returns this class's FieldsClass,
        ''' which knows the numbered members as well as the inherited ones.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Inherits the base FieldsClass so members declared on MPBaseObject stay reachable through
        ''' the same object.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' The constants equal the property names and therefore the column names; being
            ''' compile-time constants, they can appear in attribute arguments and Select Case
            ''' labels.
            ''' </summary>
            Public Const ClientHistoryGUIDFieldName As String = "ClientHistoryGUID"
            ''' <summary>
            ''' ClientFieldName is the property name, not the column name ClientGUID; criteria use
            ''' property names and XPO maps them to columns.
            ''' </summary>
            Public Const ClientFieldName As String = "Client"
            ''' <summary>
            ''' The HText constants run from 1 to 80 in step with the properties; adding a property
            ''' means adding its constant here too.
            ''' </summary>
            Public Const HText1FieldName As String = "HText1"
            Public Const HText2FieldName As String = "HText2"
            Public Const HText3FieldName As String = "HText3"
            Public Const HText4FieldName As String = "HText4"
            Public Const HText5FieldName As String = "HText5"
            Public Const HText6FieldName As String = "HText6"
            Public Const HText7FieldName As String = "HText7"
            Public Const HText8FieldName As String = "HText8"
            Public Const HText9FieldName As String = "HText9"
            Public Const HText10FieldName As String = "HText10"
            Public Const HText11FieldName As String = "HText11"
            Public Const HText12FieldName As String = "HText12"
            Public Const HText13FieldName As String = "HText13"
            Public Const HText14FieldName As String = "HText14"
            Public Const HText15FieldName As String = "HText15"
            Public Const HText16FieldName As String = "HText16"
            Public Const HText17FieldName As String = "HText17"
            Public Const HText18FieldName As String = "HText18"
            Public Const HText19FieldName As String = "HText19"
            Public Const HText20FieldName As String = "HText20"
            Public Const HText21FieldName As String = "HText21"
            Public Const HText22FieldName As String = "HText22"
            Public Const HText23FieldName As String = "HText23"
            Public Const HText24FieldName As String = "HText24"
            Public Const HText25FieldName As String = "HText25"
            Public Const HText26FieldName As String = "HText26"
            Public Const HText27FieldName As String = "HText27"
            Public Const HText28FieldName As String = "HText28"
            Public Const HText29FieldName As String = "HText29"
            Public Const HText30FieldName As String = "HText30"
            Public Const HText31FieldName As String = "HText31"
            Public Const HText32FieldName As String = "HText32"
            Public Const HText33FieldName As String = "HText33"
            Public Const HText34FieldName As String = "HText34"
            Public Const HText35FieldName As String = "HText35"
            Public Const HText36FieldName As String = "HText36"
            Public Const HText37FieldName As String = "HText37"
            Public Const HText38FieldName As String = "HText38"
            Public Const HText39FieldName As String = "HText39"
            ''' <summary>
            ''' A mistyped constant still compiles; a criterion built from it would name a member
            ''' that does not exist and fail only when it is evaluated.
            ''' </summary>
            Public Const HText40FieldName As String = "HText40"
            Public Const HText41FieldName As String = "HText41"
            Public Const HText42FieldName As String = "HText42"
            Public Const HText43FieldName As String = "HText43"
            Public Const HText44FieldName As String = "HText44"
            Public Const HText45FieldName As String = "HText45"
            Public Const HText46FieldName As String = "HText46"
            Public Const HText47FieldName As String = "HText47"
            Public Const HText48FieldName As String = "HText48"
            Public Const HText49FieldName As String = "HText49"
            Public Const HText50FieldName As String = "HText50"
            Public Const HText51FieldName As String = "HText51"
            Public Const HText52FieldName As String = "HText52"
            Public Const HText53FieldName As String = "HText53"
            Public Const HText54FieldName As String = "HText54"
            Public Const HText55FieldName As String = "HText55"
            Public Const HText56FieldName As String = "HText56"
            Public Const HText57FieldName As String = "HText57"
            Public Const HText58FieldName As String = "HText58"
            Public Const HText59FieldName As String = "HText59"
            Public Const HText60FieldName As String = "HText60"
            Public Const HText61FieldName As String = "HText61"
            Public Const HText62FieldName As String = "HText62"
            Public Const HText63FieldName As String = "HText63"
            Public Const HText64FieldName As String = "HText64"
            Public Const HText65FieldName As String = "HText65"
            Public Const HText66FieldName As String = "HText66"
            Public Const HText67FieldName As String = "HText67"
            Public Const HText68FieldName As String = "HText68"
            Public Const HText69FieldName As String = "HText69"
            Public Const HText70FieldName As String = "HText70"
            Public Const HText71FieldName As String = "HText71"
            Public Const HText72FieldName As String = "HText72"
            Public Const HText73FieldName As String = "HText73"
            Public Const HText74FieldName As String = "HText74"
            Public Const HText75FieldName As String = "HText75"
            Public Const HText76FieldName As String = "HText76"
            Public Const HText77FieldName As String = "HText77"
            Public Const HText78FieldName As String = "HText78"
            Public Const HText79FieldName As String = "HText79"
            Public Const HText80FieldName As String = "HText80"
            ''' <summary>
            ''' The HNumeric constants cover 1 to 90.
            ''' </summary>
            Public Const HNumeric1FieldName As String = "HNumeric1"
            Public Const HNumeric2FieldName As String = "HNumeric2"
            Public Const HNumeric3FieldName As String = "HNumeric3"
            Public Const HNumeric4FieldName As String = "HNumeric4"
            Public Const HNumeric5FieldName As String = "HNumeric5"
            Public Const HNumeric6FieldName As String = "HNumeric6"
            Public Const HNumeric7FieldName As String = "HNumeric7"
            Public Const HNumeric8FieldName As String = "HNumeric8"
            Public Const HNumeric9FieldName As String = "HNumeric9"
            Public Const HNumeric10FieldName As String = "HNumeric10"
            Public Const HNumeric11FieldName As String = "HNumeric11"
            Public Const HNumeric12FieldName As String = "HNumeric12"
            Public Const HNumeric13FieldName As String = "HNumeric13"
            Public Const HNumeric14FieldName As String = "HNumeric14"
            Public Const HNumeric15FieldName As String = "HNumeric15"
            Public Const HNumeric16FieldName As String = "HNumeric16"
            Public Const HNumeric17FieldName As String = "HNumeric17"
            Public Const HNumeric18FieldName As String = "HNumeric18"
            Public Const HNumeric19FieldName As String = "HNumeric19"
            Public Const HNumeric20FieldName As String = "HNumeric20"
            Public Const HNumeric21FieldName As String = "HNumeric21"
            Public Const HNumeric22FieldName As String = "HNumeric22"
            Public Const HNumeric23FieldName As String = "HNumeric23"
            Public Const HNumeric24FieldName As String = "HNumeric24"
            Public Const HNumeric25FieldName As String = "HNumeric25"
            Public Const HNumeric26FieldName As String = "HNumeric26"
            Public Const HNumeric27FieldName As String = "HNumeric27"
            Public Const HNumeric28FieldName As String = "HNumeric28"
            Public Const HNumeric29FieldName As String = "HNumeric29"
            Public Const HNumeric30FieldName As String = "HNumeric30"
            Public Const HNumeric31FieldName As String = "HNumeric31"
            Public Const HNumeric32FieldName As String = "HNumeric32"
            Public Const HNumeric33FieldName As String = "HNumeric33"
            Public Const HNumeric34FieldName As String = "HNumeric34"
            Public Const HNumeric35FieldName As String = "HNumeric35"
            Public Const HNumeric36FieldName As String = "HNumeric36"
            Public Const HNumeric37FieldName As String = "HNumeric37"
            Public Const HNumeric38FieldName As String = "HNumeric38"
            Public Const HNumeric39FieldName As String = "HNumeric39"
            Public Const HNumeric40FieldName As String = "HNumeric40"
            Public Const HNumeric41FieldName As String = "HNumeric41"
            Public Const HNumeric42FieldName As String = "HNumeric42"
            Public Const HNumeric43FieldName As String = "HNumeric43"
            Public Const HNumeric44FieldName As String = "HNumeric44"
            Public Const HNumeric45FieldName As String = "HNumeric45"
            Public Const HNumeric46FieldName As String = "HNumeric46"
            Public Const HNumeric47FieldName As String = "HNumeric47"
            Public Const HNumeric48FieldName As String = "HNumeric48"
            Public Const HNumeric49FieldName As String = "HNumeric49"
            Public Const HNumeric50FieldName As String = "HNumeric50"
            Public Const HNumeric51FieldName As String = "HNumeric51"
            Public Const HNumeric52FieldName As String = "HNumeric52"
            Public Const HNumeric53FieldName As String = "HNumeric53"
            Public Const HNumeric54FieldName As String = "HNumeric54"
            Public Const HNumeric55FieldName As String = "HNumeric55"
            Public Const HNumeric56FieldName As String = "HNumeric56"
            Public Const HNumeric57FieldName As String = "HNumeric57"
            Public Const HNumeric58FieldName As String = "HNumeric58"
            Public Const HNumeric59FieldName As String = "HNumeric59"
            Public Const HNumeric60FieldName As String = "HNumeric60"
            Public Const HNumeric61FieldName As String = "HNumeric61"
            Public Const HNumeric62FieldName As String = "HNumeric62"
            Public Const HNumeric63FieldName As String = "HNumeric63"
            Public Const HNumeric64FieldName As String = "HNumeric64"
            Public Const HNumeric65FieldName As String = "HNumeric65"
            Public Const HNumeric66FieldName As String = "HNumeric66"
            Public Const HNumeric67FieldName As String = "HNumeric67"
            Public Const HNumeric68FieldName As String = "HNumeric68"
            Public Const HNumeric69FieldName As String = "HNumeric69"
            Public Const HNumeric70FieldName As String = "HNumeric70"
            Public Const HNumeric71FieldName As String = "HNumeric71"
            Public Const HNumeric72FieldName As String = "HNumeric72"
            Public Const HNumeric73FieldName As String = "HNumeric73"
            Public Const HNumeric74FieldName As String = "HNumeric74"
            Public Const HNumeric75FieldName As String = "HNumeric75"
            Public Const HNumeric76FieldName As String = "HNumeric76"
            Public Const HNumeric77FieldName As String = "HNumeric77"
            Public Const HNumeric78FieldName As String = "HNumeric78"
            Public Const HNumeric79FieldName As String = "HNumeric79"
            Public Const HNumeric80FieldName As String = "HNumeric80"
            Public Const HNumeric81FieldName As String = "HNumeric81"
            Public Const HNumeric82FieldName As String = "HNumeric82"
            Public Const HNumeric83FieldName As String = "HNumeric83"
            Public Const HNumeric84FieldName As String = "HNumeric84"
            Public Const HNumeric85FieldName As String = "HNumeric85"
            Public Const HNumeric86FieldName As String = "HNumeric86"
            Public Const HNumeric87FieldName As String = "HNumeric87"
            Public Const HNumeric88FieldName As String = "HNumeric88"
            Public Const HNumeric89FieldName As String = "HNumeric89"
            Public Const HNumeric90FieldName As String = "HNumeric90"
            ''' <summary>
            ''' The HBool constants cover 1 to 115.
            ''' </summary>
            Public Const HBool1FieldName As String = "HBool1"
            Public Const HBool2FieldName As String = "HBool2"
            Public Const HBool3FieldName As String = "HBool3"
            Public Const HBool4FieldName As String = "HBool4"
            Public Const HBool5FieldName As String = "HBool5"
            Public Const HBool6FieldName As String = "HBool6"
            Public Const HBool7FieldName As String = "HBool7"
            Public Const HBool8FieldName As String = "HBool8"
            Public Const HBool9FieldName As String = "HBool9"
            Public Const HBool10FieldName As String = "HBool10"
            Public Const HBool11FieldName As String = "HBool11"
            Public Const HBool12FieldName As String = "HBool12"
            Public Const HBool13FieldName As String = "HBool13"
            Public Const HBool14FieldName As String = "HBool14"
            Public Const HBool15FieldName As String = "HBool15"
            Public Const HBool16FieldName As String = "HBool16"
            Public Const HBool17FieldName As String = "HBool17"
            Public Const HBool18FieldName As String = "HBool18"
            Public Const HBool19FieldName As String = "HBool19"
            Public Const HBool20FieldName As String = "HBool20"
            Public Const HBool21FieldName As String = "HBool21"
            Public Const HBool22FieldName As String = "HBool22"
            Public Const HBool23FieldName As String = "HBool23"
            Public Const HBool24FieldName As String = "HBool24"
            Public Const HBool25FieldName As String = "HBool25"
            Public Const HBool26FieldName As String = "HBool26"
            Public Const HBool27FieldName As String = "HBool27"
            Public Const HBool28FieldName As String = "HBool28"
            Public Const HBool29FieldName As String = "HBool29"
            Public Const HBool30FieldName As String = "HBool30"
            Public Const HBool31FieldName As String = "HBool31"
            Public Const HBool32FieldName As String = "HBool32"
            Public Const HBool33FieldName As String = "HBool33"
            Public Const HBool34FieldName As String = "HBool34"
            Public Const HBool35FieldName As String = "HBool35"
            Public Const HBool36FieldName As String = "HBool36"
            Public Const HBool37FieldName As String = "HBool37"
            Public Const HBool38FieldName As String = "HBool38"
            Public Const HBool39FieldName As String = "HBool39"
            Public Const HBool40FieldName As String = "HBool40"
            Public Const HBool41FieldName As String = "HBool41"
            Public Const HBool42FieldName As String = "HBool42"
            Public Const HBool43FieldName As String = "HBool43"
            Public Const HBool44FieldName As String = "HBool44"
            Public Const HBool45FieldName As String = "HBool45"
            Public Const HBool46FieldName As String = "HBool46"
            Public Const HBool47FieldName As String = "HBool47"
            Public Const HBool48FieldName As String = "HBool48"
            Public Const HBool49FieldName As String = "HBool49"
            Public Const HBool50FieldName As String = "HBool50"
            Public Const HBool51FieldName As String = "HBool51"
            Public Const HBool52FieldName As String = "HBool52"
            Public Const HBool53FieldName As String = "HBool53"
            Public Const HBool54FieldName As String = "HBool54"
            Public Const HBool55FieldName As String = "HBool55"
            Public Const HBool56FieldName As String = "HBool56"
            Public Const HBool57FieldName As String = "HBool57"
            Public Const HBool58FieldName As String = "HBool58"
            Public Const HBool59FieldName As String = "HBool59"
            Public Const HBool60FieldName As String = "HBool60"
            Public Const HBool61FieldName As String = "HBool61"
            Public Const HBool62FieldName As String = "HBool62"
            Public Const HBool63FieldName As String = "HBool63"
            Public Const HBool64FieldName As String = "HBool64"
            Public Const HBool65FieldName As String = "HBool65"
            Public Const HBool66FieldName As String = "HBool66"
            Public Const HBool67FieldName As String = "HBool67"
            Public Const HBool68FieldName As String = "HBool68"
            Public Const HBool69FieldName As String = "HBool69"
            Public Const HBool70FieldName As String = "HBool70"
            Public Const HBool71FieldName As String = "HBool71"
            Public Const HBool72FieldName As String = "HBool72"
            Public Const HBool73FieldName As String = "HBool73"
            Public Const HBool74FieldName As String = "HBool74"
            Public Const HBool75FieldName As String = "HBool75"
            Public Const HBool76FieldName As String = "HBool76"
            Public Const HBool77FieldName As String = "HBool77"
            Public Const HBool78FieldName As String = "HBool78"
            Public Const HBool79FieldName As String = "HBool79"
            Public Const HBool80FieldName As String = "HBool80"
            Public Const HBool81FieldName As String = "HBool81"
            Public Const HBool82FieldName As String = "HBool82"
            Public Const HBool83FieldName As String = "HBool83"
            Public Const HBool84FieldName As String = "HBool84"
            Public Const HBool85FieldName As String = "HBool85"
            Public Const HBool86FieldName As String = "HBool86"
            Public Const HBool87FieldName As String = "HBool87"
            Public Const HBool88FieldName As String = "HBool88"
            Public Const HBool89FieldName As String = "HBool89"
            Public Const HBool90FieldName As String = "HBool90"
            Public Const HBool91FieldName As String = "HBool91"
            Public Const HBool92FieldName As String = "HBool92"
            Public Const HBool93FieldName As String = "HBool93"
            Public Const HBool94FieldName As String = "HBool94"
            Public Const HBool95FieldName As String = "HBool95"
            Public Const HBool96FieldName As String = "HBool96"
            Public Const HBool97FieldName As String = "HBool97"
            Public Const HBool98FieldName As String = "HBool98"
            Public Const HBool99FieldName As String = "HBool99"
            Public Const HBool100FieldName As String = "HBool100"
            Public Const HBool101FieldName As String = "HBool101"
            Public Const HBool102FieldName As String = "HBool102"
            Public Const HBool103FieldName As String = "HBool103"
            Public Const HBool104FieldName As String = "HBool104"
            Public Const HBool105FieldName As String = "HBool105"
            Public Const HBool106FieldName As String = "HBool106"
            Public Const HBool107FieldName As String = "HBool107"
            Public Const HBool108FieldName As String = "HBool108"
            Public Const HBool109FieldName As String = "HBool109"
            Public Const HBool110FieldName As String = "HBool110"
            Public Const HBool111FieldName As String = "HBool111"
            Public Const HBool112FieldName As String = "HBool112"
            Public Const HBool113FieldName As String = "HBool113"
            Public Const HBool114FieldName As String = "HBool114"
            Public Const HBool115FieldName As String = "HBool115"
            ''' <summary>
            ''' The HDate constants cover 1 to 40 and close the list.
            ''' </summary>
            Public Const HDate1FieldName As String = "HDate1"
            Public Const HDate2FieldName As String = "HDate2"
            Public Const HDate3FieldName As String = "HDate3"
            Public Const HDate4FieldName As String = "HDate4"
            Public Const HDate5FieldName As String = "HDate5"
            Public Const HDate6FieldName As String = "HDate6"
            Public Const HDate7FieldName As String = "HDate7"
            Public Const HDate8FieldName As String = "HDate8"
            Public Const HDate9FieldName As String = "HDate9"
            Public Const HDate10FieldName As String = "HDate10"
            Public Const HDate11FieldName As String = "HDate11"
            Public Const HDate12FieldName As String = "HDate12"
            Public Const HDate13FieldName As String = "HDate13"
            Public Const HDate14FieldName As String = "HDate14"
            Public Const HDate15FieldName As String = "HDate15"
            Public Const HDate16FieldName As String = "HDate16"
            Public Const HDate17FieldName As String = "HDate17"
            Public Const HDate18FieldName As String = "HDate18"
            Public Const HDate19FieldName As String = "HDate19"
            Public Const HDate20FieldName As String = "HDate20"
            Public Const HDate21FieldName As String = "HDate21"
            Public Const HDate22FieldName As String = "HDate22"
            Public Const HDate23FieldName As String = "HDate23"
            Public Const HDate24FieldName As String = "HDate24"
            Public Const HDate25FieldName As String = "HDate25"
            Public Const HDate26FieldName As String = "HDate26"
            Public Const HDate27FieldName As String = "HDate27"
            Public Const HDate28FieldName As String = "HDate28"
            Public Const HDate29FieldName As String = "HDate29"
            Public Const HDate30FieldName As String = "HDate30"
            Public Const HDate31FieldName As String = "HDate31"
            Public Const HDate32FieldName As String = "HDate32"
            Public Const HDate33FieldName As String = "HDate33"
            Public Const HDate34FieldName As String = "HDate34"
            Public Const HDate35FieldName As String = "HDate35"
            Public Const HDate36FieldName As String = "HDate36"
            Public Const HDate37FieldName As String = "HDate37"
            Public Const HDate38FieldName As String = "HDate38"
            Public Const HDate39FieldName As String = "HDate39"
            Public Const HDate40FieldName As String = "HDate40"
            ''' <summary>
            ''' Form with no prefix, used by the shared Fields instance, so GetNestedName returns
            ''' each name unchanged; Fields.HText1 names "HText1".
            ''' </summary>
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Prefixed form for reaching these members through a reference: with the prefix
            ''' "History", GetNestedName turns "HDate3" into "History.HDate3".
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' Each getter builds a new OperandProperty on every call; nothing is cached, and two
            ''' reads give separate but equal operands.
            ''' </summary>
            Public ReadOnly Property ClientHistoryGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientHistoryGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns Client's own FieldsClass prefixed with "Client", so its members yield paths
            ''' such as "Client.&lt;member&gt;" for filtering histories by properties of their
            ''' client.
            ''' </summary>
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Worked example: New BinaryOperator(ClientHistory.Fields.HText1, New
            ''' OperandValue("x"), BinaryOperatorType.Equal) selects rows whose HText1 equals "x".
            ''' </summary>
            Public ReadOnly Property HText1() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText1FieldName))
                End Get
            End Property
            Public ReadOnly Property HText2() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText2FieldName))
                End Get
            End Property
            Public ReadOnly Property HText3() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText3FieldName))
                End Get
            End Property
            Public ReadOnly Property HText4() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText4FieldName))
                End Get
            End Property
            Public ReadOnly Property HText5() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText5FieldName))
                End Get
            End Property
            Public ReadOnly Property HText6() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText6FieldName))
                End Get
            End Property
            Public ReadOnly Property HText7() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText7FieldName))
                End Get
            End Property
            Public ReadOnly Property HText8() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText8FieldName))
                End Get
            End Property
            Public ReadOnly Property HText9() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText9FieldName))
                End Get
            End Property
            Public ReadOnly Property HText10() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText10FieldName))
                End Get
            End Property
            Public ReadOnly Property HText11() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText11FieldName))
                End Get
            End Property
            Public ReadOnly Property HText12() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText12FieldName))
                End Get
            End Property
            Public ReadOnly Property HText13() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText13FieldName))
                End Get
            End Property
            Public ReadOnly Property HText14() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText14FieldName))
                End Get
            End Property
            Public ReadOnly Property HText15() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText15FieldName))
                End Get
            End Property
            Public ReadOnly Property HText16() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText16FieldName))
                End Get
            End Property
            Public ReadOnly Property HText17() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText17FieldName))
                End Get
            End Property
            Public ReadOnly Property HText18() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText18FieldName))
                End Get
            End Property
            Public ReadOnly Property HText19() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText19FieldName))
                End Get
            End Property
            Public ReadOnly Property HText20() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText20FieldName))
                End Get
            End Property
            Public ReadOnly Property HText21() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText21FieldName))
                End Get
            End Property
            Public ReadOnly Property HText22() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText22FieldName))
                End Get
            End Property
            Public ReadOnly Property HText23() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText23FieldName))
                End Get
            End Property
            Public ReadOnly Property HText24() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText24FieldName))
                End Get
            End Property
            Public ReadOnly Property HText25() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText25FieldName))
                End Get
            End Property
            Public ReadOnly Property HText26() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText26FieldName))
                End Get
            End Property
            Public ReadOnly Property HText27() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText27FieldName))
                End Get
            End Property
            Public ReadOnly Property HText28() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText28FieldName))
                End Get
            End Property
            Public ReadOnly Property HText29() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText29FieldName))
                End Get
            End Property
            Public ReadOnly Property HText30() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText30FieldName))
                End Get
            End Property
            Public ReadOnly Property HText31() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText31FieldName))
                End Get
            End Property
            Public ReadOnly Property HText32() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText32FieldName))
                End Get
            End Property
            Public ReadOnly Property HText33() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText33FieldName))
                End Get
            End Property
            Public ReadOnly Property HText34() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText34FieldName))
                End Get
            End Property
            Public ReadOnly Property HText35() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText35FieldName))
                End Get
            End Property
            Public ReadOnly Property HText36() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText36FieldName))
                End Get
            End Property
            Public ReadOnly Property HText37() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText37FieldName))
                End Get
            End Property
            Public ReadOnly Property HText38() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText38FieldName))
                End Get
            End Property
            Public ReadOnly Property HText39() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText39FieldName))
                End Get
            End Property
            Public ReadOnly Property HText40() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText40FieldName))
                End Get
            End Property
            ''' <summary>
            ''' Getters pass the constant rather than a literal, so renaming a constant changes
            ''' every criterion built through it at once.
            ''' </summary>
            Public ReadOnly Property HText41() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText41FieldName))
                End Get
            End Property
            Public ReadOnly Property HText42() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText42FieldName))
                End Get
            End Property
            Public ReadOnly Property HText43() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText43FieldName))
                End Get
            End Property
            Public ReadOnly Property HText44() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText44FieldName))
                End Get
            End Property
            Public ReadOnly Property HText45() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText45FieldName))
                End Get
            End Property
            Public ReadOnly Property HText46() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText46FieldName))
                End Get
            End Property
            Public ReadOnly Property HText47() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText47FieldName))
                End Get
            End Property
            Public ReadOnly Property HText48() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText48FieldName))
                End Get
            End Property
            Public ReadOnly Property HText49() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText49FieldName))
                End Get
            End Property
            Public ReadOnly Property HText50() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText50FieldName))
                End Get
            End Property
            Public ReadOnly Property HText51() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText51FieldName))
                End Get
            End Property
            Public ReadOnly Property HText52() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText52FieldName))
                End Get
            End Property
            Public ReadOnly Property HText53() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText53FieldName))
                End Get
            End Property
            Public ReadOnly Property HText54() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText54FieldName))
                End Get
            End Property
            Public ReadOnly Property HText55() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText55FieldName))
                End Get
            End Property
            Public ReadOnly Property HText56() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText56FieldName))
                End Get
            End Property
            Public ReadOnly Property HText57() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText57FieldName))
                End Get
            End Property
            Public ReadOnly Property HText58() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText58FieldName))
                End Get
            End Property
            Public ReadOnly Property HText59() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText59FieldName))
                End Get
            End Property
            Public ReadOnly Property HText60() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText60FieldName))
                End Get
            End Property
            Public ReadOnly Property HText61() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText61FieldName))
                End Get
            End Property
            Public ReadOnly Property HText62() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText62FieldName))
                End Get
            End Property
            Public ReadOnly Property HText63() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText63FieldName))
                End Get
            End Property
            Public ReadOnly Property HText64() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText64FieldName))
                End Get
            End Property
            Public ReadOnly Property HText65() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText65FieldName))
                End Get
            End Property
            Public ReadOnly Property HText66() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText66FieldName))
                End Get
            End Property
            Public ReadOnly Property HText67() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText67FieldName))
                End Get
            End Property
            Public ReadOnly Property HText68() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText68FieldName))
                End Get
            End Property
            Public ReadOnly Property HText69() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText69FieldName))
                End Get
            End Property
            Public ReadOnly Property HText70() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText70FieldName))
                End Get
            End Property
            Public ReadOnly Property HText71() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText71FieldName))
                End Get
            End Property
            Public ReadOnly Property HText72() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText72FieldName))
                End Get
            End Property
            Public ReadOnly Property HText73() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText73FieldName))
                End Get
            End Property
            Public ReadOnly Property HText74() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText74FieldName))
                End Get
            End Property
            Public ReadOnly Property HText75() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText75FieldName))
                End Get
            End Property
            Public ReadOnly Property HText76() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText76FieldName))
                End Get
            End Property
            Public ReadOnly Property HText77() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText77FieldName))
                End Get
            End Property
            Public ReadOnly Property HText78() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText78FieldName))
                End Get
            End Property
            Public ReadOnly Property HText79() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText79FieldName))
                End Get
            End Property
            Public ReadOnly Property HText80() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HText80FieldName))
                End Get
            End Property
            ''' <summary>
            ''' Decimal operands compare numerically; for example, Fields.HNumeric1 with
            ''' BinaryOperatorType.Greater and the value 0 selects rows whose first decimal is
            ''' positive.
            ''' </summary>
            Public ReadOnly Property HNumeric1() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric1FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric2() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric2FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric3() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric3FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric4() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric4FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric5() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric5FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric6() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric6FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric7() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric7FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric8() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric8FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric9() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric9FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric10() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric10FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric11() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric11FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric12() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric12FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric13() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric13FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric14() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric14FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric15() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric15FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric16() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric16FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric17() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric17FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric18() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric18FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric19() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric19FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric20() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric20FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric21() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric21FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric22() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric22FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric23() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric23FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric24() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric24FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric25() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric25FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric26() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric26FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric27() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric27FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric28() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric28FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric29() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric29FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric30() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric30FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric31() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric31FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric32() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric32FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric33() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric33FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric34() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric34FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric35() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric35FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric36() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric36FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric37() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric37FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric38() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric38FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric39() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric39FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric40() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric40FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric41() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric41FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric42() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric42FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric43() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric43FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric44() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric44FieldName))
                End Get
            End Property
            ''' <summary>
            ''' Two operands can be compared within one row, for example New
            ''' BinaryOperator(Fields.HNumeric44, Fields.HNumeric45, BinaryOperatorType.Equal)
            ''' selects rows where both columns hold the same value.
            ''' </summary>
            Public ReadOnly Property HNumeric45() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric45FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric46() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric46FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric47() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric47FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric48() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric48FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric49() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric49FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric50() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric50FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric51() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric51FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric52() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric52FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric53() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric53FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric54() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric54FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric55() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric55FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric56() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric56FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric57() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric57FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric58() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric58FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric59() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric59FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric60() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric60FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric61() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric61FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric62() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric62FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric63() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric63FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric64() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric64FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric65() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric65FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric66() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric66FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric67() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric67FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric68() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric68FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric69() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric69FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric70() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric70FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric71() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric71FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric72() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric72FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric73() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric73FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric74() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric74FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric75() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric75FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric76() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric76FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric77() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric77FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric78() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric78FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric79() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric79FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric80() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric80FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric81() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric81FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric82() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric82FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric83() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric83FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric84() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric84FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric85() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric85FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric86() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric86FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric87() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric87FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric88() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric88FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric89() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric89FieldName))
                End Get
            End Property
            Public ReadOnly Property HNumeric90() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HNumeric90FieldName))
                End Get
            End Property
            ''' <summary>
            ''' Unset flags are stored as False, so a criterion on False also matches rows where the
            ''' flag was never answered.
            ''' </summary>
            Public ReadOnly Property HBool1() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool1FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool2() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool2FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool3() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool3FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool4() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool4FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool5() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool5FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool6() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool6FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool7() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool7FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool8() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool8FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool9() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool9FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool10() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool10FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool11() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool11FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool12() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool12FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool13() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool13FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool14() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool14FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool15() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool15FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool16() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool16FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool17() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool17FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool18() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool18FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool19() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool19FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool20() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool20FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool21() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool21FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool22() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool22FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool23() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool23FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool24() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool24FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool25() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool25FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool26() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool26FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool27() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool27FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool28() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool28FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool29() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool29FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool30() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool30FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool31() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool31FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool32() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool32FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool33() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool33FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool34() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool34FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool35() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool35FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool36() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool36FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool37() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool37FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool38() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool38FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool39() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool39FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool40() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool40FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool41() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool41FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool42() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool42FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool43() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool43FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool44() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool44FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool45() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool45FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool46() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool46FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool47() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool47FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool48() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool48FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool49() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool49FieldName))
                End Get
            End Property
            ''' <summary>
            ''' Several flag conditions combine with a GroupOperator of type And, for example
            ''' HBool50 equal to True together with HBool51 equal to True.
            ''' </summary>
            Public ReadOnly Property HBool50() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool50FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool51() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool51FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool52() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool52FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool53() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool53FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool54() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool54FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool55() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool55FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool56() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool56FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool57() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool57FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool58() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool58FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool59() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool59FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool60() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool60FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool61() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool61FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool62() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool62FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool63() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool63FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool64() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool64FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool65() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool65FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool66() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool66FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool67() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool67FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool68() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool68FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool69() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool69FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool70() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool70FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool71() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool71FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool72() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool72FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool73() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool73FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool74() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool74FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool75() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool75FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool76() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool76FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool77() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool77FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool78() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool78FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool79() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool79FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool80() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool80FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool81() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool81FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool82() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool82FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool83() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool83FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool84() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool84FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool85() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool85FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool86() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool86FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool87() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool87FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool88() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool88FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool89() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool89FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool90() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool90FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool91() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool91FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool92() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool92FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool93() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool93FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool94() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool94FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool95() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool95FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool96() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool96FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool97() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool97FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool98() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool98FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool99() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool99FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool100() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool100FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool101() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool101FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool102() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool102FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool103() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool103FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool104() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool104FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool105() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool105FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool106() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool106FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool107() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool107FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool108() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool108FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool109() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool109FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool110() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool110FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool111() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool111FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool112() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool112FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool113() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool113FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool114() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool114FieldName))
                End Get
            End Property
            Public ReadOnly Property HBool115() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HBool115FieldName))
                End Get
            End Property
            ''' <summary>
            ''' A range on one date is two conditions on the same operand, for example HDate1 at or
            ''' after a start and before start.AddDays(1) for a single day.
            ''' </summary>
            Public ReadOnly Property HDate1() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate1FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate2() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate2FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate3() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate3FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate4() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate4FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate5() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate5FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate6() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate6FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate7() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate7FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate8() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate8FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate9() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate9FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate10() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate10FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate11() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate11FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate12() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate12FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate13() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate13FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate14() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate14FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate15() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate15FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate16() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate16FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate17() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate17FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate18() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate18FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate19() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate19FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate20() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate20FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate21() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate21FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate22() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate22FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate23() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate23FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate24() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate24FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate25() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate25FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate26() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate26FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate27() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate27FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate28() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate28FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate29() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate29FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate30() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate30FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate31() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate31FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate32() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate32FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate33() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate33FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate34() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate34FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate35() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate35FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate36() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate36FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate37() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate37FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate38() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate38FieldName))
                End Get
            End Property
            Public ReadOnly Property HDate39() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate39FieldName))
                End Get
            End Property
            ''' <summary>
            ''' Last getter; adding HDate41 or later would need a property, a constant and a getter
            ''' in the same pattern.
            ''' </summary>
            Public ReadOnly Property HDate40() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HDate40FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace

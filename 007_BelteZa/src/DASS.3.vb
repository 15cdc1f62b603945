' Holds part of the DASS panel: the host layout reference and AddHandlers, which subscribes
' RbDASS1_ScoreChanged to the ScoreChanged event of each item control from RbDASS1 to RbDASS42.
' AddHandlers is meant to follow a matching RemoveHandlers, so each item holds the handler exactly
' once. Calling AddHandler twice without a removal attaches it twice, and the handler would then
' run twice for one change.
Partial Public Class DASS

    ''' <summary>
    ''' The layout of the host form this panel is placed in (set by LoadControl).
    ''' </summary>
    Private hostLayout As DevExpress.XtraLayout.LayoutControl

    ''' <summary>
    ''' Puts back the one handler of all 42 items that RemoveHandlers takes off.
    ''' </summary>
    Private Sub AddHandlers()
        ' Each line builds a new delegate to the same method on this instance. A later
        ' RemoveHandler with an equal delegate (same method, same target) still detaches it, so
        ' the fresh instance does not block removal.
        AddHandler RbDASS1.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        ' From item 2 onwards every item also points at RbDASS1_ScoreChanged; no item has a
        ' handler of its own, and the method name comes from the first item only.
        AddHandler RbDASS2.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        ' Every RbDASS field must already exist, so AddHandlers can only run after
        ' InitializeComponent; AddHandler on a field that is still Nothing would throw.
        AddHandler RbDASS3.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS4.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS5.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS6.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS7.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS8.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS9.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS10.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS11.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS12.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS13.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS14.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS15.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS16.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS17.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS18.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS19.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS20.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        ' The subscriptions run from 1 to 42, but the order has no effect, since each control
        ' keeps its own independent invocation list.
        AddHandler RbDASS21.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS22.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS23.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS24.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS25.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS26.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS27.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS28.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS29.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS30.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS31.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS32.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS33.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        ' Items beyond 21 are wired exactly like the first half, with the same delegate type and
        ' the same target method.
        AddHandler RbDASS34.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS35.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS36.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS37.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS38.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS39.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS40.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        AddHandler RbDASS41.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
        ' After this last line every one of the 42 items raises its ScoreChanged into the panel
        ' again.
        AddHandler RbDASS42.ScoreChanged, New rbDASS.ScoreChangedEventHandler(AddressOf RbDASS1_ScoreChanged)
    End Sub
End Class

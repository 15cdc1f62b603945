' Presents an eighteen-item rating sheet as a user control that plugs into a host DevExpress
' layout, binds each item's radio group to a numeric column of a consultation row, and prints
' itself. The constructor underlines LabelControl1 to LabelControl18 and gives LabelControl2 to
' LabelControl18 a hover tooltip describing the item; hovering also copies that tip into
' lblInfoDescription. The host calls LoadControl first, which hides the host's own CNumeric items
' from customization and offers this control as a hidden layout item. LoadConsultation then
' rebinds the radio groups and records the name and date that btnPrint_Click puts in the print
' header.
Imports vellaLix
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraEditors

Imports BelteZa.Utils

Public Class BPRS
    Implements IPracticeControl


    ''' <summary>
    ''' Host layout passed to LoadControl; kept so this control can add its own layout item to it.
    ''' </summary>
    Dim hostLayout As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Consultation row the 18 radio groups are bound to. Every LoadConsultation call replaces it,
    ''' setting it to Nothing when no row is passed.
    ''' </summary>
    Dim consultationRow As vellaLix.Data.Consultation

    ''' <summary>
    ''' Print header data, both set in LoadConsultation. Until a non-null row has been passed,
    ''' _appointmentDate keeps the default DateTime value, and that is what the header shows.
    ''' </summary>
    Dim _clientName As String
    Dim _appointmentDate As DateTime


#Region " IPracticeControl Interface "
    ''' <summary>
    ''' Builds the hover help after the designer has created the controls. Each of LabelControl2 to
    ''' LabelControl18 gets a SuperToolTip with a title item and a description item. Then all 18
    ''' labels get a dark underline.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' Every block below follows this pattern: the label shows the information icon at its
        ' left, the tooltip title copies the label's current text, and the body holds the item's
        ' description. The title is copied only once, here, so text assigned to a label later is
        ' not reflected in its tip.
        Dim objToolTip As DevExpress.Utils.SuperToolTip
        objToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl2.Appearance.Image = My.Resources.information
        LabelControl2.Appearance.Options.UseImage = True
        LabelControl2.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem1.Appearance.Image = My.Resources.information
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ' The icon is set both through Appearance and through Image so that the title item shows
        ' it whichever of the two DevExpress uses for rendering.
        ToolTipTitleItem1.Image = My.Resources.information
        ToolTipTitleItem1.Text = LabelControl2.Text
        ' Indents the description relative to the title. Every block uses the same value of 6, so
        ' all the tips line up alike.
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text =
            "Worry, fear, over-concern for present or future, uneasiness"
        objToolTip.Items.Add(ToolTipTitleItem1)
        objToolTip.Items.Add(ToolTipItem1)
        ' Assigning SuperTip makes DevExpress show the tip on hover, and it is the object
        ' LabelControl_MouseEnter reads from.
        LabelControl2.SuperTip = objToolTip

        Dim objToolTip1 As DevExpress.Utils.SuperToolTip
        objToolTip1 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl3.Appearance.Image = My.Resources.information
        LabelControl3.Appearance.Options.UseImage = True
        LabelControl3.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem2.Appearance.Image = My.Resources.information
        ToolTipTitleItem2.Appearance.Options.UseImage = True
        ToolTipTitleItem2.Image = My.Resources.information
        ToolTipTitleItem2.Text = LabelControl3.Text
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text =
            "Lack of spontaneous interaction, isolation deficiency in relating to others"
        objToolTip1.Items.Add(ToolTipTitleItem2)
        objToolTip1.Items.Add(ToolTipItem2)
        LabelControl3.SuperTip = objToolTip1

        Dim objToolTip2 As DevExpress.Utils.SuperToolTip
        objToolTip2 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl4.Appearance.Image = My.Resources.information
        LabelControl4.Appearance.Options.UseImage = True
        LabelControl4.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem3.Appearance.Image = My.Resources.information
        ToolTipTitleItem3.Appearance.Options.UseImage = True
        ToolTipTitleItem3.Image = My.Resources.information
        ToolTipTitleItem3.Text = LabelControl4.Text
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text =
            "Thought processes confused, disconnected, disorganised, disrupted"
        objToolTip2.Items.Add(ToolTipTitleItem3)
        objToolTip2.Items.Add(ToolTipItem3)
        LabelControl4.SuperTip = objToolTip2

        Dim objToolTip3 As DevExpress.Utils.SuperToolTip
        objToolTip3 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl5.Appearance.Image = My.Resources.information
        LabelControl5.Appearance.Options.UseImage = True
        LabelControl5.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem4.Appearance.Image = My.Resources.information
        ToolTipTitleItem4.Appearance.Options.UseImage = True
        ToolTipTitleItem4.Image = My.Resources.information
        ToolTipTitleItem4.Text = LabelControl5.Text
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text =
            "Self-blame, shame, remorse for past behaviour"
        objToolTip3.Items.Add(ToolTipTitleItem4)
        objToolTip3.Items.Add(ToolTipItem4)
        LabelControl5.SuperTip = objToolTip3

        Dim objToolTip4 As DevExpress.Utils.SuperToolTip
        objToolTip4 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl6.Appearance.Image = My.Resources.information
        LabelControl6.Appearance.Options.UseImage = True
        LabelControl6.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem5.Appearance.Image = My.Resources.information
        ToolTipTitleItem5.Appearance.Options.UseImage = True
        ToolTipTitleItem5.Image = My.Resources.information
        ToolTipTitleItem5.Text = LabelControl6.Text
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text =
            "Physical and motor manifestations of nervousness, over-activation"
        objToolTip4.Items.Add(ToolTipTitleItem5)
        objToolTip4.Items.Add(ToolTipItem5)
        LabelControl6.SuperTip = objToolTip4

        Dim objToolTip5 As DevExpress.Utils.SuperToolTip
        objToolTip5 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl7.Appearance.Image = My.Resources.information
        LabelControl7.Appearance.Options.UseImage = True
        LabelControl7.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem6.Appearance.Image = My.Resources.information
        ToolTipTitleItem6.Appearance.Options.UseImage = True
        ToolTipTitleItem6.Image = My.Resources.information
        ToolTipTitleItem6.Text = LabelControl7.Text
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text =
            "Peculiar, bizzare unnatural motor behaviour (not including tic)"
        objToolTip5.Items.Add(ToolTipTitleItem6)
        objToolTip5.Items.Add(ToolTipItem6)
        ' Same pattern continues for LabelControl7; only the description text differs from block
        ' to block.
        LabelControl7.SuperTip = objToolTip5

        Dim objToolTip6 As DevExpress.Utils.SuperToolTip
        objToolTip6 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl8.Appearance.Image = My.Resources.information
        LabelControl8.Appearance.Options.UseImage = True
        LabelControl8.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem7.Appearance.Image = My.Resources.information
        ToolTipTitleItem7.Appearance.Options.UseImage = True
        ToolTipTitleItem7.Image = My.Resources.information
        ToolTipTitleItem7.Text = LabelControl8.Text
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text =
            "Exaggerated self-opinion, arrogance, conviction of unusual power or abilities"
        objToolTip6.Items.Add(ToolTipTitleItem7)
        objToolTip6.Items.Add(ToolTipItem7)
        LabelControl8.SuperTip = objToolTip6

        Dim objToolTip7 As DevExpress.Utils.SuperToolTip
        objToolTip7 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl9.Appearance.Image = My.Resources.information
        LabelControl9.Appearance.Options.UseImage = True
        LabelControl9.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem8.Appearance.Image = My.Resources.information
        ToolTipTitleItem8.Appearance.Options.UseImage = True
        ToolTipTitleItem8.Image = My.Resources.information
        ToolTipTitleItem8.Text = LabelControl9.Text
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text =
            "Sorrow, sadness, despondency, pessimism"
        objToolTip7.Items.Add(ToolTipTitleItem8)
        objToolTip7.Items.Add(ToolTipItem8)
        LabelControl9.SuperTip = objToolTip7

        Dim objToolTip8 As DevExpress.Utils.SuperToolTip
        objToolTip8 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl10.Appearance.Image = My.Resources.information
        LabelControl10.Appearance.Options.UseImage = True
        LabelControl10.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem9.Appearance.Image = My.Resources.information
        ToolTipTitleItem9.Appearance.Options.UseImage = True
        ToolTipTitleItem9.Image = My.Resources.information
        ToolTipTitleItem9.Text = LabelControl10.Text
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text =
            "Animosity, contempt, belligerence, disdain for others"
        objToolTip8.Items.Add(ToolTipTitleItem9)
        objToolTip8.Items.Add(ToolTipItem9)
        LabelControl10.SuperTip = objToolTip8

        Dim objToolTip9 As DevExpress.Utils.SuperToolTip
        objToolTip9 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl11.Appearance.Image = My.Resources.information
        LabelControl11.Appearance.Options.UseImage = True
        LabelControl11.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem10.Appearance.Image = My.Resources.information
        ToolTipTitleItem10.Appearance.Options.UseImage = True
        ToolTipTitleItem10.Image = My.Resources.information
        ToolTipTitleItem10.Text = LabelControl11.Text
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text =
            "Mistrust, belief others harbour malicious or discriminatory intent"
        objToolTip9.Items.Add(ToolTipTitleItem10)
        objToolTip9.Items.Add(ToolTipItem10)
        LabelControl11.SuperTip = objToolTip9

        Dim objToolTip10 As DevExpress.Utils.SuperToolTip
        objToolTip10 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl12.Appearance.Image = My.Resources.information
        LabelControl12.Appearance.Options.UseImage = True
        LabelControl12.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem11.Appearance.Image = My.Resources.information
        ToolTipTitleItem11.Appearance.Options.UseImage = True
        ToolTipTitleItem11.Image = My.Resources.information
        ToolTipTitleItem11.Text = LabelControl12.Text
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text =
            "Perceptions without normal external stimulus correspondence"
        objToolTip10.Items.Add(ToolTipTitleItem11)
        objToolTip10.Items.Add(ToolTipItem11)
        LabelControl12.SuperTip = objToolTip10

        Dim objToolTip11 As DevExpress.Utils.SuperToolTip
        objToolTip11 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl13.Appearance.Image = My.Resources.information
        LabelControl13.Appearance.Options.UseImage = True
        LabelControl13.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem12.Appearance.Image = My.Resources.information
        ToolTipTitleItem12.Appearance.Options.UseImage = True
        ToolTipTitleItem12.Image = My.Resources.information
        ToolTipTitleItem12.Text = LabelControl13.Text
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text =
            "Slowed weakened movements or speech, reduced body tone"
        objToolTip11.Items.Add(ToolTipTitleItem12)
        objToolTip11.Items.Add(ToolTipItem12)
        LabelControl13.SuperTip = objToolTip11

        Dim objToolTip12 As DevExpress.Utils.SuperToolTip
        objToolTip12 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl14.Appearance.Image = My.Resources.information
        LabelControl14.Appearance.Options.UseImage = True
        LabelControl14.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem13.Appearance.Image = My.Resources.information
        ToolTipTitleItem13.Appearance.Options.UseImage = True
        ToolTipTitleItem13.Image = My.Resources.information
        ToolTipTitleItem13.Text = LabelControl14.Text
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text =
            "Resistance, guardedness, rejection of authority"
        objToolTip12.Items.Add(ToolTipTitleItem13)
        objToolTip12.Items.Add(ToolTipItem13)
        LabelControl14.SuperTip = objToolTip12

        Dim objToolTip13 As DevExpress.Utils.SuperToolTip
        objToolTip13 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl15.Appearance.Image = My.Resources.information
        LabelControl15.Appearance.Options.UseImage = True
        LabelControl15.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem14.Appearance.Image = My.Resources.information
        ToolTipTitleItem14.Appearance.Options.UseImage = True
        ToolTipTitleItem14.Image = My.Resources.information
        ToolTipTitleItem14.Text = LabelControl15.Text
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text =
            "Unusual, odd, strange, bizzare thought content"
        objToolTip13.Items.Add(ToolTipTitleItem14)
        objToolTip13.Items.Add(ToolTipItem14)
        LabelControl15.SuperTip = objToolTip13

        Dim objToolTip14 As DevExpress.Utils.SuperToolTip
        objToolTip14 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl16.Appearance.Image = My.Resources.information
        LabelControl16.Appearance.Options.UseImage = True
        LabelControl16.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem15.Appearance.Image = My.Resources.information
        ToolTipTitleItem15.Appearance.Options.UseImage = True
        ToolTipTitleItem15.Image = My.Resources.information
        ToolTipTitleItem15.Text = LabelControl16.Text
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text =
            "Reduced emotional-tone, reduction in formal intensity of feelings, flatness"
        objToolTip14.Items.Add(ToolTipTitleItem15)
        objToolTip14.Items.Add(ToolTipItem15)
        LabelControl16.SuperTip = objToolTip14

        Dim objToolTip15 As DevExpress.Utils.SuperToolTip
        objToolTip15 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl17.Appearance.Image = My.Resources.information
        LabelControl17.Appearance.Options.UseImage = True
        LabelControl17.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem16.Appearance.Image = My.Resources.information
        ToolTipTitleItem16.Appearance.Options.UseImage = True
        ToolTipTitleItem16.Image = My.Resources.information
        ToolTipTitleItem16.Text = LabelControl17.Text
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text =
            "Heightened emotional tone, agitation, increased reactivity"
        objToolTip15.Items.Add(ToolTipTitleItem16)
        objToolTip15.Items.Add(ToolTipItem16)
        LabelControl17.SuperTip = objToolTip15

        Dim objToolTip16 As DevExpress.Utils.SuperToolTip
        objToolTip16 = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl18.Appearance.Image = My.Resources.information
        LabelControl18.Appearance.Options.UseImage = True
        LabelControl18.ImageAlignToText = ImageAlignToText.LeftCenter
        ToolTipTitleItem17.Appearance.Image = My.Resources.information
        ToolTipTitleItem17.Appearance.Options.UseImage = True
        ToolTipTitleItem17.Image = My.Resources.information
        ToolTipTitleItem17.Text = LabelControl18.Text
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text =
            "Confusion or lack of proper association for person, place or time"
        objToolTip16.Items.Add(ToolTipTitleItem17)
        objToolTip16.Items.Add(ToolTipItem17)
        ' Last tooltip block; LabelControl1 is not given a tooltip anywhere in this constructor.
        LabelControl18.SuperTip = objToolTip16

        ' Each label is looked up by Name among LayoutControl1's child controls. All 18 must
        ' therefore keep the names LabelControl1 to LabelControl18 and stay direct children of
        ' LayoutControl1. An unknown name returns Nothing, and the member access after the cast
        ' then throws.
        For i As Integer = 1 To 18
            ' Opaque dark blue line colour: red 0, green 0 and blue 64, with this FromArgb
            ' overload setting alpha to 255.
            CType(Me.LayoutControl1.Controls.Item("LabelControl" & i),
                  DevExpress.XtraEditors.LabelControl).
                LineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer),
                                                          CType(CType(64, Byte), Integer))
            ' LineLocation and LineVisible together draw a line along the bottom edge of each
            ' label.
            CType(Me.LayoutControl1.Controls.Item("LabelControl" & i),
                  DevExpress.XtraEditors.LabelControl).LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
            CType(Me.LayoutControl1.Controls.Item("LabelControl" & i),
                  DevExpress.XtraEditors.LabelControl).LineVisible = True
        Next
    End Sub


    ''' <summary>
    ''' Registers this control with the host layout without placing it on screen. After this call
    ''' the item exists only in the host's hidden items, ready for the customization form or a
    ''' restored layout to position it.
    ''' </summary>
    Public Sub LoadControl(ByVal ClientLayoutControl As DevExpress.XtraLayout.LayoutControl,
                           ByRef uOW As UOWBPA) Implements IPracticeControl.LoadControl
        hostLayout = ClientLayoutControl

        'Hide the existing layout items which will be replaced.
        Dim collApps As DevExpress.XtraLayout.Utils.ReadOnlyItemCollection = Me.hostLayout.Items
        Dim cliCtrlName As String

        ' Checks indexes 21 through 39, so CNumeric21 to CNumeric38 (the columns LoadConsultation
        ' binds) plus CNumeric39. An index with no matching item in the host is skipped instead of
        ' raising an error.
        For i As Integer = 21 To 39
            cliCtrlName = "CNumeric" & i
            ' FindByName returns Nothing when no item has that name, so the check guards the
            ' property assignment on the next line.
            If Not IsNothing(collApps.FindByName(cliCtrlName)) Then
                ' This only keeps the item out of the customization form's list. An item already
                ' placed in the host layout is not removed by this line.
                collApps.FindByName(cliCtrlName).ShowInCustomizationForm = False
            End If
        Next
        ' Only the local reference is dropped; the collection is the host layout's own Items.
        collApps = Nothing

        'Create a layout item.
        Dim BPRSLayoutItem As New DevExpress.XtraLayout.LayoutControlItem
        ' DevExpress layout restore matches items by Name, so changing this name would separate
        ' the control from any layout saved with it.
        BPRSLayoutItem.Name = "BPRSLayoutItem"
        ' Adding the item to HiddenItems rather than to the root group means it is listed only in
        ' the customization form until it is placed.
        Me.hostLayout.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BPRSLayoutItem})

        'Add the user control to the control item.
        BPRSLayoutItem.Control = Me
        BPRSLayoutItem.Text = "BPRSLayoutItem"

        ' The caption is hidden, so Text and CustomizationFormText only matter in the
        ' customization form, where the item is listed under that text.
        BPRSLayoutItem.TextVisible = False
        BPRSLayoutItem.CustomizationFormText = "BPRSLayoutItem"
    End Sub
    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory) Implements IPracticeControl.LoadClient
    End Sub
    ''' <summary>
    ''' Points all 18 radio groups at a new consultation row. Old bindings must be removed first,
    ''' because WinForms throws an ArgumentException when two bindings in one collection target the
    ''' same property, here EditValue.
    ''' </summary>
    Public Sub LoadConsultation(ByRef ConsultationRow As vellaLix.Data.Consultation,
                                ByRef ClientName As String) Implements IPracticeControl.LoadConsultation
        _clientName = ClientName
        ' When the row is null the previous appointment date stays. A print after such a call
        ' pairs the newly passed client name with the last date loaded.
        If Not IsNothing(ConsultationRow) Then
            _appointmentDate = Utils.GetAppointmentDate(ConsultationRow.AppointmentGUID)
        End If
        ' Stored even when Nothing, so the field always matches the most recent call.
        Me.consultationRow = ConsultationRow
        ' RbBPRS1 is the check for all 18 groups. This method binds and unbinds them together, so
        ' if the first has a binding, each one holds exactly the single binding added below, and
        ' RemoveAt(0) removes it.
        If RbBPRS1.RadioGroup1.DataBindings.Count > 0 Then
            ' Like the labels, the radio controls are found by Name in LayoutControl1. RbBPRS1 to
            ' RbBPRS18 must exist there as rbBPRS instances, or the cast's member access fails.
            For j As Integer = 1 To 18
                CType(Me.LayoutControl1.Controls.Item("RbBPRS" & j),
                      Global.BelteZa.rbBPRS).RadioGroup1.DataBindings.RemoveAt(0)
            Next
        End If
        ' With no row, the groups stay unbound after the removal above. They keep the values
        ' already on screen, but changes go nowhere.
        If Not IsNothing(ConsultationRow) Then


            ' Column index is the item number plus 20. In "CNumeric" & i + 20 the addition runs
            ' first, because & binds more loosely than +. So i = 1 gives CNumeric21 and i = 18
            ' gives CNumeric38. With formatting enabled and OnPropertyChanged, each click in a
            ' group is written to the row at once instead of waiting for validation.
            For i As Integer = 1 To 18
                CType(Me.LayoutControl1.Controls.Item("RbBPRS" & i), rbBPRS).RadioGroup1.DataBindings.Add(New System.Windows.Forms.Binding(
        "EditValue", Me.consultationRow, "CNumeric" & i + 20, True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
                ' Sets the collection's default mode for bindings added to it later. The binding
                ' just added already carries its own OnPropertyChanged mode.
                CType(Me.LayoutControl1.Controls.Item("RbBPRS" & i), rbBPRS).RadioGroup1.DataBindings.DefaultDataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
            Next

        End If
    End Sub

    ''' <summary>
    ''' Shared by all 18 labels. It copies the string form of the hovered label's SuperTip into
    ''' lblInfoDescription, so the text stays readable after the popup closes. LabelControl1 is in
    ''' the handler list but receives no tooltip in the constructor, so its text depends on what the
    ''' designer assigned.
    ''' </summary>
    Private Sub LabelControl_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelControl12.MouseEnter, LabelControl9.MouseEnter, LabelControl8.MouseEnter, LabelControl7.MouseEnter, LabelControl6.MouseEnter, LabelControl5.MouseEnter, LabelControl4.MouseEnter, LabelControl3.MouseEnter, LabelControl2.MouseEnter, LabelControl18.MouseEnter, LabelControl17.MouseEnter, LabelControl16.MouseEnter, LabelControl15.MouseEnter, LabelControl14.MouseEnter, LabelControl13.MouseEnter, LabelControl11.MouseEnter, LabelControl10.MouseEnter, LabelControl1.MouseEnter
        lblInfoDescription.Text = CType(sender, DevExpress.XtraEditors.LabelControl).SuperTip.ToString
    End Sub

    ''' <summary>
    ''' Hides the print button while the preview is produced, so the button does not appear in the
    ''' printed layout, then restores its earlier state whatever happens.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim _visible As DevExpress.XtraLayout.Utils.LayoutVisibility
        ' The previous visibility is saved rather than assuming Always. A button hidden by a
        ' customized layout therefore stays hidden after printing.
        _visible = Me.btnPrintLayoutItem.Visibility
        Try
            Me.btnPrintLayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Dim cP As New ControlBasePrinting(Me.LayoutControl1)
            ' For a client name of "Client A", the header reads "BPRS - Client A - " followed by
            ' the appointment date in the current culture's short date format.
            cP.PrintHeader = "BPRS - " & _clientName & " - " & _appointmentDate.ToShortDateString
            cP.PrintPreview()
        Catch ex As Exception
            ' Any failure while building or showing the preview is reported in a message box
            ' instead of reaching the host. The Finally block still restores the button.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "BPRS btnPrint_Click")
        Finally
            Me.btnPrintLayoutItem.Visibility = _visible
        End Try
    End Sub

#End Region

#Region "Ipracticecontrol properties"
    Private _consultationField As String
    Public Property ConsultationField() As String Implements IPracticeControl.ConsultationField
        Get
            Return _consultationField
        End Get
        Set(ByVal value As String)
            _consultationField = value
        End Set
    End Property

    Private _layoutItemName As String
    Public Property LayoutItemName() As String Implements IPracticeControl.LayoutItemName
        Get
            Return _layoutItemName
        End Get
        Set(ByVal value As String)
            _layoutItemName = value
        End Set
    End Property

    Private _title As String
    Public Property Title() As String Implements IPracticeControl.Title
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' With OnPropertyChanged bindings, the ratings are already written into the bound consultation
    ''' row before this is called, and this method adds no further step.
    ''' </summary>
    Public Sub Save() Implements IPracticeControl.Save
    End Sub

    ''' <summary>
    ''' Second LoadClient overload required by IPracticeControl; it also receives the Client row but
    ''' leaves this control's state untouched.
    ''' </summary>
    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory, ByRef Client As vellaLix.Data.Client) Implements IPracticeControl.LoadClient

    End Sub

End Class

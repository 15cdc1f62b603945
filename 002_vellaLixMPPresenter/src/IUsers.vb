' Defines the contract for a user-maintenance view. Lookup lists such as locations, health funds,
' templates and Medicare groups are write-only inputs. The user list, the selected user, titles
' and roles can be read back. The view also holds a UsersPresenter reference.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IUsers

    Property UserList() As XPCollection(Of Users)
    Property User() As Users

    WriteOnly Property LocationsList() As XPCollection(Of Locations)

    Property TitleList() As XPCollection(Of Titles)
    Property RoleList() As XPCollection(Of Role)

    WriteOnly Property HealthFundList() As XPCollection(Of HealthFund)

    ''' <summary>
    ''' The three template lists share one Templates type, so implementations must keep them apart
    ''' by property.
    ''' </summary>
    WriteOnly Property SMSTemplateList() As XPCollection(Of Templates)
    WriteOnly Property SMSConfirmationTemplateList() As XPCollection(Of Templates)
    WriteOnly Property EmailTemplateList() As XPCollection(Of Templates)

    WriteOnly Property MedicareAuthGroupList As XPCollection(Of MedicareAuthGroup)

    Property UsersPresenter() As UsersPresenter

End Interface

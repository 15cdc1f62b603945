Public Interface IPractitionerScheduleEditView
    Inherits IGenericApptEdit

End Interface

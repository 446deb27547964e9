''' <summary>
''' Holds process-wide Shared Boolean flags, one group per component, each with companion flags for
''' desktop, taskbar and either startup or assoc. Nothing here acts on them; other code sets and
''' reads the same values.
''' </summary>
Public Class installinfo
    ''' <summary>
    ''' Has no initializer but still starts False, the Boolean default, like every other field.
    ''' </summary>
    Public Shared bookmark As Boolean
    Public Shared bookmarkdesktop As Boolean = False
    Public Shared bookmarkstartup As Boolean = False
    Public Shared bookmarktaskbar As Boolean = False

    Public Shared timetable As Boolean = False
    Public Shared timetabledesktop As Boolean = False
    Public Shared timetablestartup As Boolean = False
    Public Shared timetabletaskbar As Boolean = False

    Public Shared reminder As Boolean = False
    Public Shared reminderdesktop As Boolean = False
    Public Shared reminderstartup As Boolean = False
    Public Shared remindertaskbar As Boolean = False

    Public Shared calendar As Boolean = False
    Public Shared calendardesktop As Boolean = False
    Public Shared calendarstartup As Boolean = False
    Public Shared calendartaskbar As Boolean = False

    ''' <summary>
    ''' From here on, the third flag in each group is assoc rather than startup.
    ''' </summary>
    Public Shared word As Boolean = False
    Public Shared worddesktop As Boolean = False
    Public Shared wordassoc As Boolean = False
    Public Shared wordtaskbar As Boolean = False

    Public Shared photoviewer As Boolean = False
    Public Shared photoviewerdesktop As Boolean = False
    Public Shared photoviewerassoc As Boolean = False
    Public Shared photoviewertaskbar As Boolean = False

End Class

' Holds one ticket record as nine strings, each read and written through its own property with no
' checks or conversion. Callers either use the empty constructor and fill properties afterward, or
' pass a severity to the second constructor. Option Strict On blocks implicit narrowing, so every
' value assigned must already be a String.
Option Strict On
Public Class Tombstone
    ''' <summary>
    ''' Each backing field starts as Nothing, and no setter rejects Nothing or empty strings, so a
    ''' record can hold any mix of unset values.
    ''' </summary>
    Private mstrTicketId As String
    Private mstrContact As String
    Private mstrSeverity As String
    Private mstrApplication As String
    Private mstrStatus As String
    Private mstrAssignedTo As String
    Private mstrDescription As String
    Private mstrResolution As String
    Private mstrEvents As String
    Public Sub New()

    End Sub
    ''' <summary>
    ''' The parameter's name hides the severity field, so only SeverityValue receives the argument.
    ''' Every other line writes a field's current value, Nothing in a new instance, back into
    ''' itself, leaving those fields unset.
    ''' </summary>
    Public Sub New(ByVal mstrSeverity As String)
        ContactValue = mstrContact
        SeverityValue = mstrSeverity
        ApplicationValue = mstrApplication
        StatusValue = mstrStatus
        AssignedToValue = mstrAssignedTo
        DescriptionValue = mstrDescription
        ResolutionValue = mstrResolution
        EventsValue = mstrEvents
        TicketIdValue = mstrTicketId
    End Sub

    Public Property TicketIdValue() As String
        Get
            Return mstrTicketId
        End Get
        Set(ByVal Value As String)
            mstrTicketId = Value
        End Set
    End Property

    Public Property ContactValue() As String
        Get
            Return mstrContact
        End Get
        Set(ByVal Value As String)
            mstrContact = Value
        End Set
    End Property
    Public Property SeverityValue() As String
        Get
            Return mstrSeverity
        End Get
        Set(ByVal Value As String)
            mstrSeverity = Value
        End Set
    End Property
    Public Property ApplicationValue() As String
        Get
            Return mstrApplication
        End Get
        Set(ByVal Value As String)
            mstrApplication = Value
        End Set
    End Property
    Public Property StatusValue() As String
        Get
            Return mstrStatus
        End Get
        Set(ByVal Value As String)
            mstrStatus = Value
        End Set
    End Property
    Public Property AssignedToValue() As String
        Get
            Return mstrAssignedTo
        End Get
        Set(ByVal Value As String)
            mstrAssignedTo = Value
        End Set
    End Property

    Public Property DescriptionValue() As String
        Get
            Return mstrDescription
        End Get
        Set(ByVal Value As String)
            mstrDescription = Value
        End Set
    End Property
    Public Property ResolutionValue() As String
        Get
            Return mstrResolution
        End Get
        Set(ByVal Value As String)
            mstrResolution = Value
        End Set
    End Property
    ''' <summary>
    ''' The events are one String, not a collection, so any structure inside it is kept and read by
    ''' callers.
    ''' </summary>
    Public Property EventsValue() As String
        Get
            Return mstrEvents
        End Get
        Set(ByVal Value As String)
            mstrEvents = Value
        End Set
    End Property

End Class

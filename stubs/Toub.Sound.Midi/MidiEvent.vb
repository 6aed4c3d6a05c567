' Stand-in for Toub.Sound.Midi, an outside library that no registry serves: only the members that
' Form1 calls. Each event wraps NAudio.Midi's event, which holds and encodes its bytes.
Imports NA = NAudio.Midi

Namespace Toub.Sound.Midi

    ''' <summary>
    ''' One event of a track: sysex, meta and channel events that Form1 does not look into stay
    ''' of this class and are written back unchanged.
    ''' </summary>
    Public Class MidiEvent
        Friend ReadOnly Native As NA.MidiEvent

        Friend Sub New(ByVal native As NA.MidiEvent, ByVal deltaTime As Integer)
            Me.Native = native
            Me.DeltaTime = deltaTime
        End Sub

        ''' <summary>
        ''' Ticks since the event before it in the track.
        ''' </summary>
        Public Property DeltaTime As Integer

        Friend Shared Function FromNAudio(ByVal ev As NA.MidiEvent) As MidiEvent
            If NA.MidiEvent.IsNoteOn(ev) Then Return New NoteOn(ev)
            If NA.MidiEvent.IsEndTrack(ev) Then Return New EndOfTrack(ev)
            If TypeOf ev Is NA.TempoEvent Then Return New Tempo(ev)
            If TypeOf ev Is NA.TimeSignatureEvent Then Return New TimeSignature(ev)
            If TypeOf ev Is NA.TextEvent AndAlso CType(ev, NA.TextEvent).MetaEventType = NA.MetaEventType.Marker Then
                Return New Marker(ev)
            End If
            Return New MidiEvent(ev, ev.DeltaTime)
        End Function
    End Class

    ''' <summary>
    ''' A note-on with a velocity above 0 (a note-on at velocity 0 ends a note).
    ''' </summary>
    Public Class NoteOn
        Inherits MidiEvent

        Friend Sub New(ByVal ev As NA.MidiEvent)
            MyBase.New(ev, ev.DeltaTime)
        End Sub
    End Class

    Public Class Tempo
        Inherits MidiEvent

        Friend Sub New(ByVal ev As NA.MidiEvent)
            MyBase.New(ev, ev.DeltaTime)
        End Sub

        Public Sub New(ByVal deltaTime As Integer, ByVal value As Integer)
            MyBase.New(New NA.TempoEvent(value, 0), deltaTime)
            Me.Value = value
        End Sub

        ''' <summary>
        ''' Microseconds per quarter note: a 24-bit count above zero.
        ''' </summary>
        Public Property Value As Integer
            Get
                Return CType(Native, NA.TempoEvent).MicrosecondsPerQuarterNote
            End Get
            Set(ByVal value As Integer)
                If value < 1 OrElse value > &HFFFFFF Then
                    Throw New ArgumentOutOfRangeException("value", value, "A tempo is 1 to 16777215 microseconds per quarter note.")
                End If
                CType(Native, NA.TempoEvent).MicrosecondsPerQuarterNote = value
            End Set
        End Property
    End Class

    Public Class TimeSignature
        Inherits MidiEvent

        Friend Sub New(ByVal ev As NA.MidiEvent)
            MyBase.New(ev, ev.DeltaTime)
        End Sub

        Public ReadOnly Property Numerator As Integer
            Get
                Return CType(Native, NA.TimeSignatureEvent).Numerator
            End Get
        End Property
    End Class

    Public Class Marker
        Inherits MidiEvent

        Friend Sub New(ByVal ev As NA.MidiEvent)
            MyBase.New(ev, ev.DeltaTime)
        End Sub

        Public ReadOnly Property Text As String
            Get
                Return CType(Native, NA.TextEvent).Text
            End Get
        End Property
    End Class

    Public Class EndOfTrack
        Inherits MidiEvent

        Friend Sub New(ByVal ev As NA.MidiEvent)
            MyBase.New(ev, ev.DeltaTime)
        End Sub

        Public Sub New(ByVal deltaTime As Integer)
            MyBase.New(New NA.MetaEvent(NA.MetaEventType.EndTrack, 0, 0), deltaTime)
        End Sub
    End Class

End Namespace

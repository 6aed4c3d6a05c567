' Stand-in for Toub.Sound.Midi, an outside library that no registry serves: only the members that
' Form1 calls. Reading a MIDI file and encoding each event are handed on to NAudio.Midi.
Imports System.IO
Imports System.Text
Imports NA = NAudio.Midi

Namespace Toub.Sound.Midi

    ''' <summary>
    ''' A Standard MIDI File: its format, its division (ticks per quarter note) and its tracks.
    ''' </summary>
    Public Class MidiSequence
        Private ReadOnly _format As Integer
        Private ReadOnly _tracks As New List(Of MidiTrack)

        Public Sub New(ByVal format As Integer, ByVal division As Integer)
            _format = format
            Me.Division = division
        End Sub

        Public ReadOnly Property Division As Integer

        Public Function GetTracks() As MidiTrack()
            Return _tracks.ToArray()
        End Function

        Public Sub AddTrack(ByVal track As MidiTrack)
            _tracks.Add(track)
        End Sub

        ''' <summary>
        ''' Reads the file's header and tracks and keeps the first track; blocks after the tracks are not read.
        ''' </summary>
        Public Shared Function Import(ByVal path As String) As MidiSequence
            Dim file As New NA.MidiFile(path, False)
            Dim seq As New MidiSequence(file.FileFormat, file.DeltaTicksPerQuarterNote)
            Dim track As New MidiTrack
            For Each ev As NA.MidiEvent In file.Events(0)
                track.Events.Add(MidiEvent.FromNAudio(ev))
            Next
            seq.AddTrack(track)
            Return seq
        End Function

        ''' <summary>
        ''' Writes a Standard MIDI File. The events keep the order they have in each track; NAudio
        ''' encodes each one after the delta time it is given here.
        ''' </summary>
        Public Sub Save(ByVal path As String)
            Using writer As New BinaryWriter(File.Create(path))
                writer.Write(Encoding.ASCII.GetBytes("MThd"))
                WriteBigEndian(writer, 6, 4)
                WriteBigEndian(writer, _format, 2)
                WriteBigEndian(writer, _tracks.Count, 2)
                WriteBigEndian(writer, Division, 2)
                For Each track As MidiTrack In _tracks
                    Dim body As New MemoryStream
                    Dim bodyWriter As New BinaryWriter(body)
                    Dim written As Long = 0
                    For Each ev As MidiEvent In track.Events
                        ev.Native.AbsoluteTime = written + ev.DeltaTime
                        ev.Native.Export(written, bodyWriter)
                    Next
                    bodyWriter.Flush()
                    writer.Write(Encoding.ASCII.GetBytes("MTrk"))
                    WriteBigEndian(writer, body.Length, 4)
                    writer.Write(body.ToArray())
                Next
            End Using
        End Sub

        Private Shared Sub WriteBigEndian(ByVal writer As BinaryWriter, ByVal value As Long, ByVal size As Integer)
            For i As Integer = size - 1 To 0 Step -1
                writer.Write(CByte((value >> (8 * i)) And &HFF))
            Next
        End Sub
    End Class

    ''' <summary>
    ''' The events of one track, in the order they are played.
    ''' </summary>
    Public Class MidiTrack
        Public ReadOnly Property Events As New List(Of MidiEvent)

        Public ReadOnly Property HasEndOfTrack As Boolean
            Get
                Return Events.Exists(Function(ev) TypeOf ev Is EndOfTrack)
            End Get
        End Property
    End Class

End Namespace

' Stands in for SpeechLib.SpVoice, the text-to-speech voice of the Microsoft Speech API 5 (SAPI)
' COM library. There is no sound here: Speak "speaks" the text silently, sentence by sentence,
' raising Sentence at the start of each sentence and EndStream when the text is done, at about
' the pace of speech (70 ms a character). The call returns at once (the program always passes
' SVSFlagsAsync) and the events come from a Windows Forms timer on the caller's thread (Pause and
' Resume hold and go on). Each Speak call is a stream, numbered from 1; StreamPosition is the
' character position reached in the text.
Imports System.Text.RegularExpressions

Namespace SpeechLib

    <Flags()> _
    Public Enum SpeechVoiceSpeakFlags
        SVSFlagsAsync = 1
    End Enum

    Public Delegate Sub _ISpeechVoiceEvents_SentenceEventHandler(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal CharacterPosition As Integer, ByVal Length As Integer)
    Public Delegate Sub _ISpeechVoiceEvents_EndStreamEventHandler(ByVal StreamNumber As Integer, ByVal StreamPosition As Object)

    Public Class SpVoice
        Implements IDisposable

        Public Event Sentence As _ISpeechVoiceEvents_SentenceEventHandler
        Public Event EndStream As _ISpeechVoiceEvents_EndStreamEventHandler

        Private Const MillisecondsPerCharacter As Integer = 70

        ' One sentence of one stream still to be spoken; Length -1 marks the end of a stream.
        Private Structure Part
            Public Stream As Integer
            Public Position As Integer
            Public Length As Integer
        End Structure

        Private ReadOnly m_Queue As New Queue(Of Part)
        Private m_Timer As Timer
        Private m_LastStream As Integer
        Private m_Paused As Boolean
        Private m_Volume As Integer = 100

        ''' <summary>0 to 100.</summary>
        Public Property Volume() As Integer
            Get
                Return m_Volume
            End Get
            Set(ByVal Value As Integer)
                If Value < 0 OrElse Value > 100 Then Throw New ArgumentOutOfRangeException("Volume")
                m_Volume = Value
            End Set
        End Property

        ''' <summary>Speaks Text; returns its stream number.</summary>
        Public Function Speak(ByVal Text As String, ByVal Flags As SpeechVoiceSpeakFlags) As Integer
            m_LastStream += 1
            For Each m As Match In Regex.Matches(If(Text, ""), "[^.!?\s][^.!?\r\n]*[.!?]*")
                m_Queue.Enqueue(New Part With {.Stream = m_LastStream, .Position = m.Index, .Length = m.Length})
            Next
            m_Queue.Enqueue(New Part With {.Stream = m_LastStream, .Position = If(Text, "").Length, .Length = -1})
            If m_Timer Is Nothing Then
                m_Timer = New Timer With {.Interval = 1}
                AddHandler m_Timer.Tick, AddressOf SpeakNext
            End If
            If Not m_Paused Then m_Timer.Start()
            Return m_LastStream
        End Function

        Private Sub SpeakNext(ByVal sender As Object, ByVal e As EventArgs)
            If m_Queue.Count = 0 Then
                If m_Timer IsNot Nothing Then m_Timer.Stop()
                Return
            End If
            Dim p As Part = m_Queue.Dequeue()
            If p.Length < 0 Then
                If m_Timer IsNot Nothing Then m_Timer.Interval = 1
                RaiseEvent EndStream(p.Stream, p.Position)
            Else
                If m_Timer IsNot Nothing Then m_Timer.Interval = Math.Max(1, p.Length * MillisecondsPerCharacter)
                RaiseEvent Sentence(p.Stream, p.Position, p.Position, p.Length)
            End If
        End Sub

        Public Sub Pause()
            m_Paused = True
            If m_Timer IsNot Nothing Then m_Timer.Stop()
        End Sub

        Public Sub [Resume]()
            m_Paused = False
            If m_Timer IsNot Nothing AndAlso m_Queue.Count > 0 Then m_Timer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Queue.Clear()
            If m_Timer IsNot Nothing Then m_Timer.Dispose()
            m_Timer = Nothing
        End Sub
    End Class

End Namespace

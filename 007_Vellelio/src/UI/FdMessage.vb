Option Strict On
Option Explicit On

Imports System.Runtime.InteropServices
Imports Vellelio.Api

Namespace UI

    ''' <summary>
    ''' Wraps the thread message-queue status check and keeps the latest result in one shared
    ''' MessagesQueue, so every caller sees the most recent call's value.
    ''' </summary>
    Friend Class FdMessage

        Private Shared _Queue As MessagesQueue

#Region " Enumerations "

        ''' <summary>
        ''' Members are bit flags and can be combined. Mouse (6) is MouseMove 2 plus MouseButton 4,
        ''' Input (7) adds Key 1, AllInput (255) sets bits 1 to 128, and AllEvents (191) is 255
        ''' without SendMessage 64.
        ''' </summary>
        Public Enum MessageTypes

            ''' <summary>
            ''' Hotkey posted.
            ''' </summary>
            HotKet = 128

            ''' <summary>
            ''' Key down, key up, system key down, or system key up.
            ''' </summary>
            Key = 1

            ''' <summary>
            ''' Mouse button down or mouse button up.
            ''' </summary>
            MouseButton = 4

            ''' <summary>
            ''' Mouse move.
            ''' </summary>
            MouseMove = 2

            ''' <summary>
            ''' Paint message.
            ''' </summary>
            Paint = 32

            ''' <summary>
            ''' Posted message (except for WM_PAINT).
            ''' </summary>
            PostMessage = 8

            ''' <summary>
            ''' Message sent by another thread or application.
            ''' </summary>
            SendMessage = 64

            ''' <summary>
            ''' Timer message.
            ''' </summary>
            Timer = 16

            ''' <summary>
            ''' Posted message.
            ''' This is the same as the QS_POSTMESSAGE bit without the QS_RAWINPUT combination.
            ''' </summary>
            AllPostMessage = 256

            ''' <summary>
            ''' Raw input. 
            ''' </summary>
            RawInput = 1024

            ''' <summary>
            ''' Mouse move, mouse button down, or mouse button up.
            ''' </summary>
            Mouse = 6

            ''' <summary>
            ''' All mouse and keyboard messages.
            ''' </summary>
            Input = 7

            ''' <summary>
            ''' Posted message, sent message, WM_PAINT, or WM_TIMER.
            ''' This includes all message types.
            ''' </summary>
            AllEvents = 191

            ''' <summary>
            ''' All message.
            ''' </summary>
            AllInput = 255

        End Enum

#End Region

#Region " Methods "

        ''' <summary>
        ''' Restituisce lo stato della coda. Valori diversi da zero se ci sono messaggi nella coda, zero se non ce ne sono.
        ''' </summary>
        ''' <param name="type">Tipo di messaggio.</param>
        Public Shared Function GetQueueStatus(ByVal type As MessageTypes) As Boolean

            ' The conversion goes through Int32 first; every member is non-negative, so converting
            ' to UInt32 cannot overflow.
            Dim intMessageType As UInt32 = Convert.ToUInt32(CType(type, Int32))
            ' Overwrites the shared structure, so a result read through Queue belongs only to the
            ' last call made from any caller.
            _Queue.SetStatus(Api.FdMessage.GetQueueStatus(intMessageType))
            ' True when any bit in either 16-bit half of the result is set.
            Return _Queue.Status <> CType(0, UInt32)

        End Function

        ''' <summary>
        ''' MessagesQueue is a structure, so this returns a copy; SetStatus on that copy leaves the
        ''' shared value unchanged.
        ''' </summary>
        Public Shared ReadOnly Property Queue() As MessagesQueue
            Get
                Return _Queue
            End Get
        End Property

#End Region

#Region " Structures "

        ''' <summary>
        ''' Explicit layout overlays the fields. _Status covers bytes 0 to 3, the field at offset 0
        ''' reads the low-order 16 bits on little-endian platforms, and the field at offset 2 reads
        ''' the high-order 16 bits.
        ''' </summary>
        <StructLayout(LayoutKind.Explicit)> _
        Public Structure MessagesQueue

            ''' <summary>
            ''' Contiene il bit del tipo di messaggio specifico gia elaborato da parte del precedente GetMessage o PeekMessage.
            ''' </summary>
            <FieldOffset(0)> _
            Private _Status As UInt32

            ''' <summary>
            ''' Contine i bit flag appropriati per specificare i tipi di messaggi presenti nella coda.
            ''' </summary>
            <FieldOffset(0)> _
            Private _TypeMessagesQueue As UInt16

            ''' <summary>
            ''' Contine i bit flag appropriati per specificare i tipi di messaggi per i quali il thread è in attesa in tempo reale.
            ''' </summary>
            <FieldOffset(2)> _
            Private _TypeCurrentMessage As UInt16

            Public ReadOnly Property Status() As UInt32
                Get
                    Return _Status
                End Get
            End Property
            Public ReadOnly Property TypeMessagesQueue() As UInt16
                Get
                    Return _TypeMessagesQueue
                End Get
            End Property
            Public ReadOnly Property TypeCurrentMessage() As UInt16
                Get
                    Return _TypeCurrentMessage
                End Get
            End Property
            ''' <summary>
            ''' Writes all 32 bits, so both 16-bit views change with it.
            ''' </summary>
            Public Sub SetStatus(ByVal status As UInt32)
                _Status = status
            End Sub

        End Structure

#End Region

    End Class
End Namespace

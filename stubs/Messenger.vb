' Replaces ixnoviaUniversal.Messenger, the maker's numbered message catalogue: a working replacement.
' It reads GarriZaMsgs.XML, a plain format of our own:
'   <Messages><Message No="59" Buttons="OkCancel" Icon="Question" Title="...">Text with {0}</Message></Messages>
' Buttons and Icon are MsgBoxStyle names; Title is optional. Every shown message is recorded in Shown;
' a test may set Answer to return a result instead of showing the box (only tests set it).
Imports System.Xml

Namespace ixnoviaUniversal

  Public Class Messenger

    Private ReadOnly MyMessages As New Dictionary(Of Integer, MessengerMessage)

    ''' <summary>Every message shown, in order: number and text.</summary>
    Public Shared ReadOnly Shown As New List(Of KeyValuePair(Of Integer, String))

    ''' <summary>Set by tests only: answers a message instead of showing its box.</summary>
    Public Shared Answer As Func(Of Integer, MsgBoxResult)

    Public Sub New()
    End Sub

    Public Sub LoadMessageFile(ByVal FileName As String)
      Dim Doc As New XmlDocument
      Doc.Load(FileName)
      MyMessages.Clear()
      For Each Node As XmlElement In Doc.DocumentElement.SelectNodes("Message")
        Dim Msg As New MessengerMessage(CInt(Node.GetAttribute("No")), Node.InnerText)
        If Node.HasAttribute("Buttons") Then Msg.Style = Msg.Style Or CType([Enum].Parse(GetType(MsgBoxStyle), Node.GetAttribute("Buttons"), True), MsgBoxStyle)
        If Node.HasAttribute("Icon") Then Msg.Style = Msg.Style Or CType([Enum].Parse(GetType(MsgBoxStyle), Node.GetAttribute("Icon"), True), MsgBoxStyle)
        If Node.HasAttribute("Title") Then Msg.Title = Node.GetAttribute("Title")
        MyMessages(Msg.Number) = Msg
      Next
    End Sub

    Public Function Message(ByVal MessageNo As Integer) As MessengerMessage
      If MyMessages.ContainsKey(MessageNo) Then Return MyMessages(MessageNo)
      Return New MessengerMessage(MessageNo, "Meldung " & MessageNo.ToString & " ist nicht vorhanden. {0} {1} {2} {3}")
    End Function

  End Class

  Public Class MessengerMessage

    Public ReadOnly Number As Integer
    Private ReadOnly MyText As String
    Friend Style As MsgBoxStyle = MsgBoxStyle.OkOnly
    Friend Title As String = "GarriZa"

    Friend Sub New(ByVal Number As Integer, ByVal Text As String)
      Me.Number = Number
      MyText = Text
    End Sub

    ''' <summary>The message text with {0}-style (or %1-style) arguments filled in.</summary>
    Public Function Text(ByVal ParamArray Args() As String) As String
      Dim Result As String = MyText.Replace("\n", vbCrLf)
      If Args Is Nothing Then Args = New String() {}
      For i As Integer = 0 To 9
        Dim Value As String = If(i < Args.Length, Args(i), "")
        Result = Result.Replace("{" & i.ToString & "}", Value).Replace("%" & (i + 1).ToString, Value)
      Next
      Return Result.Trim
    End Function

    Public Function Show(ByVal ParamArray Args() As String) As MsgBoxResult
      Dim MessageText As String = Text(Args)
      SyncLock Messenger.Shown
        Messenger.Shown.Add(New KeyValuePair(Of Integer, String)(Number, MessageText))
      End SyncLock
      If Messenger.Answer IsNot Nothing Then Return Messenger.Answer(Number)
      Return MsgBox(MessageText, Style, Title)
    End Function

  End Class

End Namespace

' Stand-in for the browser engine that hosts the edited document (not available under Mono): a
' document element, and its style, for the code that late-binds them. Every member that is read or
' set is an attribute, matched without regard to case: it holds what was last set and reads as ""
' while unset. getattribute of an unset attribute gives Nothing, removeattribute unsets it, and
' style is the element's own style object.
Imports System.Dynamic

Friend Class DocumentElement
    Inherits DynamicObject

    Private ReadOnly Attributes As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
    Private m_Style As DocumentElement

    Public Sub New(ByVal TagName As String)
        Attributes("tagName") = TagName
    End Sub

    Public Overrides Function TryGetMember(ByVal binder As GetMemberBinder, ByRef result As Object) As Boolean
        result = ReadMember(binder.Name)
        Return True
    End Function

    Public Overrides Function TrySetMember(ByVal binder As SetMemberBinder, ByVal value As Object) As Boolean
        Attributes(binder.Name) = value
        Return True
    End Function

    Public Overrides Function TryInvokeMember(ByVal binder As InvokeMemberBinder, ByVal args() As Object, ByRef result As Object) As Boolean
        Select Case binder.Name.ToLowerInvariant
            Case "getattribute"
                result = If(Attributes.ContainsKey(args(0)), Attributes(args(0)), Nothing)
            Case "removeattribute"
                result = Attributes.Remove(args(0))
            Case Else
                ' Mono's late binder reads a property through here too.
                If args.Length > 0 Then Return False
                result = ReadMember(binder.Name)
        End Select
        Return True
    End Function

    Private Function ReadMember(ByVal Name As String) As Object
        If String.Equals(Name, "style", StringComparison.OrdinalIgnoreCase) Then
            If m_Style Is Nothing Then m_Style = New DocumentElement(Nothing)
            Return m_Style
        End If
        Return If(Attributes.ContainsKey(Name), Attributes(Name), "")
    End Function
End Class

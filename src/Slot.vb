''' <summary>
''' Two small wrappers around a service slot: Slot displays the slot's own name, and SlotObject
''' pairs a slot with a separate display name that its ToString returns.
''' </summary>
Public Class Slot
    Private slot As ReferralNetWS.SlotType1

    Public Sub New()
    End Sub

    Public Sub New(ByVal slot As ReferralNetWS.SlotType1)
        Me.slot = slot
    End Sub

    ''' <summary>
    ''' Shows the wrapped slot's name. An instance built without a slot shows an empty name.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return If(slot Is Nothing, String.Empty, slot.name)
    End Function

End Class

Public Class SlotObject

    Private _slot As ReferralNetWS.SlotType1
    Private _name As String

    ''' <summary>
    ''' The display name is kept apart from slot.name and may differ from it.
    ''' </summary>
    Public Sub New(ByVal name As String, ByVal slot As ReferralNetWS.SlotType1)
        _slot = slot
        _name = name
    End Sub

    Public Function getSlot() As ReferralNetWS.SlotType1
        Return _slot
    End Function

    Public Function getName() As String
        Return _name
    End Function

    Public Overrides Function ToString() As String
        Return _name
    End Function
End Class

''' <summary>
''' Bílý okraj (white margin): Velikost is the margin (along the long side) and the area it
''' offers for text; Orientace 0 = before the photo, 1 = after it, 2 = split in halves.
''' </summary>
Public Structure m_bo
    Public Velikost As Size
    Public Orientace As Integer
End Structure

Public Structure m_rozl
    Public x As Single
    Public y As Single
End Structure

Public Structure m_PlochaTextu
    Public Ramecek As RectangleF
    Public Otoceni As Boolean
End Structure

''' <summary>
''' The values are the Tags of the ratio radio buttons in Panel1.
''' </summary>
Public Enum PomerStran
    Pomer13_9 = 0
    Pomer15_10 = 1
    Pomer18_13 = 2
    Pomer21_15 = 3
    Pomer30_20 = 4
    Pomer45_30 = 5
    Pomer_other = 99
End Enum

Public Enum TypyRamecku
    RamecekText
    MalaGrafika
End Enum

Public Class ProcentniPozice
    Public X_proc As Integer
    Public Y_proc As Integer
End Class

Public Class ProcentniVelikost
    Public sirka_proc As Integer
    Public vyska_proc As Integer
End Class

Public Structure ChildrenData
    Public Name As String
    Public DateOfBirth As Date
End Structure

Public Class ListBoxItem_ext
    Inherits ListViewItem

    Public Property ID As Integer

    Public Sub New(ByVal text As String, ByVal id As Integer)
        MyBase.New(text)
        Me.ID = id
    End Sub
End Class

Public Class ListboxItem_children
    Inherits ListViewItem

    Public Sub New(ByVal name As String, ByVal dateOfBirth As Date)
        MyBase.New(New String() {name, dateOfBirth.ToShortDateString})
    End Sub
End Class

Public Class DateSpan
End Class

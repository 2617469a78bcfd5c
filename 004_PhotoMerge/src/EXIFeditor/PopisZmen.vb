' Holds one recorded change as an immutable value object: a tag, a name, a type, the old and new
' values and an extra feature string. The constructor sets every field once, and the read-only
' properties only hand them back.
Imports System.ComponentModel
Imports PhotoMerge.Eviroment2
Imports VelikostControl.ImageProcessing

Namespace EXIFeditor
    ''' <summary>
    ''' Serializable covers the two Object fields too, so serializing fails unless the stored old
    ''' and new values are serializable themselves.
    ''' </summary>
    <Serializable()> Public Class PopisZmen
        Private iTag, iNazev, iType As String
        Private iStaraHodnota, iNovaHodnota As Object
        Private AF As String
        ''' <summary>
        ''' Returns the same field as Nazev, so Text and Nazev always agree.
        ''' </summary>
        Public ReadOnly Property Text As String
            Get
                Return iNazev
            End Get
        End Property
        ''' <summary>
        ''' Nothing is checked here, so null or empty arguments are stored and later returned
        ''' unchanged.
        ''' </summary>
        Public Sub New(ByVal Tag As String, ByVal Nazev As String, ByVal Type As String, ByVal StaraHodnota As Object, ByVal NovaHodnota As Object, ByVal AdvancedFeature As String)
            iTag = Tag
            iType = Type
            iNazev = Nazev
            iStaraHodnota = StaraHodnota
            iNovaHodnota = NovaHodnota
            AF = AdvancedFeature
        End Sub
        Public ReadOnly Property Tag As String
            Get
                Return iTag
            End Get
        End Property
        Public ReadOnly Property Nazev As String
            Get
                Return iNazev
            End Get
        End Property
        Public ReadOnly Property Type As String
            Get
                Return iType
            End Get
        End Property
        Public ReadOnly Property StaraHodnota As Object
            Get
                Return iStaraHodnota
            End Get
        End Property
        Public ReadOnly Property NovaHodnota As Object
            Get
                Return iNovaHodnota
            End Get
        End Property
        Public ReadOnly Property AdvancedFeature As String
            Get
                Return AF
            End Get
        End Property
    End Class

End Namespace

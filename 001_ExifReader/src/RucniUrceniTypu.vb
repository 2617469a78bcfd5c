' A Windows form that keeps an integer type value behind a private property and opens an external
' web page when its link label is clicked.
Option Strict On
Option Explicit On 

Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Diagnostics
Partial Public Class RucniUrceniTypu
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Property SelectedEXIFType() As Integer
        Get
            Return iExifType
        End Get
        Set(ByVal Value As Integer)
            iExifType = Value
        End Set
    End Property

    Private Sub FsButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FsButton1.Click

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Passing a URL to Process.Start lets the shell open it with its registered handler.
        System.Diagnostics.Process.Start("http://www.exif.org/")
    End Sub

    ''' <summary>
    ''' Backing field for SelectedEXIFType, which is 0 until it is set.
    ''' </summary>
    Private iExifType As Integer
End Class

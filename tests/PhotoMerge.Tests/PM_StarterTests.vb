Imports System.Globalization
Imports System.Threading
Imports PhotoMerge
Imports Xunit

''' <summary>
''' Checks that confirming the starter window with no language chosen leaves the thread's UI culture
''' unchanged.
''' </summary>
Public Class PM_StarterTests

    <Fact>
    Public Sub Starter_OkWithoutALanguageKeepsTheCulture()
        Dim puvodni As CultureInfo = Thread.CurrentThread.CurrentUICulture
        Using f As New starter
            Volej(f, "FsButton1_Click", Nothing, EventArgs.Empty)
        End Using
        Assert.Equal(puvodni, Thread.CurrentThread.CurrentUICulture)
    End Sub

End Class

Imports PhotoMerge
Imports Xunit
Imports S = PhotoMerge.My.MySettings

Public Class PM_DialogTests

    <Fact>
    Public Sub PlovRam_PercentRectangle_RoundTripsAndStaysOnThePhoto()
        Dim strana As New Size(450, 300)
        Dim p As New Rectangle(5, 85, 90, 10)
        ' On a 450 x 300 page, converting the percent rectangle to pixels and back must return the
        ' same percentages.
        Assert.Equal(p, Plov_Ram.ObdelnikNaProcenta(Plov_Ram.ProcentaNaObdelnik(p, strana), strana))
        ' An overhanging rectangle is clamped onto the page: 108/450 is 24 % and 30/300 is 10 %. X
        ' becomes 100 - 24 = 76 instead of 89, and Y becomes 100 - 10 = 90 instead of 93.
        Assert.Equal(New Rectangle(76, 90, 24, 10), Plov_Ram.ObdelnikNaProcenta(New Rectangle(400, 280, 108, 30), strana))

        Dim pozice As New ProcentniPozice With {.X_proc = 95, .Y_proc = 80}
        Dim velikost As New ProcentniVelikost With {.sirka_proc = 15, .vyska_proc = 15}
        ' The constructor pulls X from 95 to 85 so that X plus the 15 % width ends at 100. Y at 80
        ' plus 15 already fits and is kept.
        Using dlg As New Plov_Ram(pozice, velikost, TypyRamecku.MalaGrafika, New Bitmap(10, 10), "")
            Assert.Equal(85, dlg.Pozice.X_proc)
            Assert.Equal(80, dlg.Pozice.Y_proc)
            Assert.Equal(15, dlg.Rozmery.sirka_proc)
        End Using
    End Sub

    ' The style must be set first: checking its radio button clears the border and text transparency.
    <Fact>
    Public Sub PlovRamSettings_RoundTripThroughTheFrameStyleDialog()
        With S.Default
            .PlovRam_styl = 2 : .PlovRam_ramecekON = True : .PlovRam_bramecek = Color.Red.ToArgb : .PlovRam_ramecek = 4
            .PlovRam_barva1 = Color.Blue.ToArgb : .PlovRam_barva2 = Color.Yellow.ToArgb : .PlovRam_smer_prechodu = 1
            .PlovRam_pruhlednostON = True : .PlovRam_pruhlednost = 40 : .PlovRam_median = False
            .PlovRam_pruhledne_pozadiON = True : .PlovRam_pruhledne_pozadi = 30
        End With
        Dim vzorek As New Label With {.Font = New Font("Arial", 30.0!, FontStyle.Bold)}
        Using dlg As New Plov_ram_settings
            dlg.Vzorek = vzorek
            ' The values are loaded into the dialog, then changed in the settings. Reading the
            ' dialog back must restore 40 and the border flag, proving NastaveniZDialogu takes its
            ' values from the controls.
            Plov_Ram.NastaveniDoDialogu(dlg)
            S.Default.PlovRam_ramecekON = False
            S.Default.PlovRam_pruhlednost = 0
            Plov_Ram.NastaveniZDialogu(dlg)
        End Using
        ' The preview draws with its own 14 pt font and leaves the caller's label as it was.
        Assert.Equal(30.0!, vzorek.Font.Size)
        Assert.True(vzorek.Font.Bold)
        With S.Default
            Assert.Equal(2, .PlovRam_styl)
            Assert.True(.PlovRam_ramecekON)
            Assert.Equal(Color.Red.ToArgb, .PlovRam_bramecek)
            Assert.Equal(4, .PlovRam_ramecek)
            Assert.Equal(Color.Yellow.ToArgb, .PlovRam_barva2)
            Assert.Equal(1, .PlovRam_smer_prechodu)
            Assert.True(.PlovRam_pruhlednostON)
            Assert.Equal(40, .PlovRam_pruhlednost)
            Assert.Equal(30, .PlovRam_pruhledne_pozadi)
        End With
    End Sub

End Class

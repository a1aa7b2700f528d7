''' <summary>
''' Checks two helpers with fixed inputs. The first finds a valid hh:mm time in text and returns "0"
''' when there is none or when hour and minute are out of range. The second pair maps between slider
''' positions and zoom factors, clamping inputs beyond either end to 0.2/4.0 and 0/200.
''' </summary>
Public Class Module1Tests

    <Fact>
    Public Sub ZeitangabeSuchen_findet_gueltige_Uhrzeit_im_Text()
        Assert.Equal("14:30", ZeitangabeSuchen("Ende heute um 14:30 Uhr"))
        Assert.Equal("09:15", ZeitangabeSuchen("09:15 Ende"))
        Assert.Equal("0", ZeitangabeSuchen("Heute ohne Uhrzeit"))
        Assert.Equal("0", ZeitangabeSuchen("Ende um 25:70 Uhr"))
    End Sub

    <Fact>
    Public Sub BarToZoom_und_ZoomToBar_an_den_Enden_und_in_der_Mitte()
        Assert.Equal(0.2, BarToZoom(-5), 6)
        Assert.Equal(0.4, BarToZoom(50), 6)
        Assert.Equal(1.0, BarToZoom(100), 6)
        Assert.Equal(4.0, BarToZoom(250), 6)
        Assert.Equal(0, ZoomToBar(0.1))
        Assert.Equal(50, ZoomToBar(0.4))
        Assert.Equal(100, ZoomToBar(1))
        Assert.Equal(200, ZoomToBar(9))
    End Sub

End Class

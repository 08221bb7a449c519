''' <summary>
''' Shows a Credits form on an STA thread, checks its texts and images, then clicks its close button
''' and expects the form to be disposed.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class CreditsTests

    <Test>
    Public Sub OpensWithTextsAndImagesAndCloses()
        Dim credits As New Breaker.Credits()
        credits.Show()
        Application.DoEvents()
        Assert.That(credits.Label1.Text, [Is].EqualTo("Breaker"))
        Assert.That(credits.Label2.Text, [Is].EqualTo("Version: 1.0.0"))
        Assert.That(credits.PictureBox1.Image, [Is].Not.Null)
        Assert.That(credits.Panel1.BackgroundImage, [Is].Not.Null)
        Assert.That(credits.closeButton.Image, [Is].Not.Null)

        credits.closeButton.PerformClick()
        ' Processes queued window messages so any close caused by the click completes before
        ' IsDisposed is checked.
        Application.DoEvents()
        Assert.That(credits.IsDisposed, [Is].True)
    End Sub
End Class

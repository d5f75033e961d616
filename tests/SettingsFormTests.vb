Imports AddinExpress.MSO

''' <summary>The Settings form, as the ribbon's Settings button opens it.</summary>
Public Class SettingsFormTests

    ''' <summary>
    ''' The last open SettingsForm is taken, because forms from earlier tests may still be open.
    ''' </summary>
    Private Function OpenSettings() As SettingsForm
        Load(NewExcel("hello"), ADXOfficeHostApp.ohaExcel).AdxRibbonButton4.Click()
        Return Application.OpenForms.OfType(Of SettingsForm)().Last()
    End Function

    <Fact>
    Public Sub OpensWithItsChoicesAndEnablesOnlyTheChosenEnginesBoxes()
        ' With no engine saved, the form opens on the MyMemory choice and both key boxes are
        ' disabled.
        Configure("")
        Dim form = OpenSettings()
        Dim captions = form.LayoutControl1.Controls.OfType(Of Label)().Select(Function(l) l.Text).ToList()
        Assert.Equal({"Select the Translation Engine", "Enter Google Translate API Key", "Enter Bing API Key"}, captions)
        Assert.Equal("CBMyMemory", form.RadioGroup1.EditValue)
        Assert.False(form.txtGoogleID.Enabled Or form.txtBingClientID.Enabled)
        form.RadioGroup1.EditValue = "GoogleEngine"
        ' Choosing Google enables only Google's key box and its test button. Bing's box and button
        ' stay off.
        Assert.Equal({True, True, False, False}, {form.txtGoogleID.Enabled, form.btGoogleTestConnection.Enabled, form.txtBingClientID.Enabled, form.btBingTestConnection.Enabled})
        form.Close()
    End Sub

    <Fact>
    Public Sub SaveSettingsNeedsTheChosenEnginesKeyThenStoresEverything()
        Configure("")
        Dim form = OpenSettings()
        form.RadioGroup1.EditValue = "GoogleEngine"
        form.txtGoogleID.Text = ""
        ' The save is refused with a message. Settings.Engine staying empty shows that nothing was
        ' stored.
        Assert.Equal({"You have selected Google as your main translation engine, please enter google API Key to continue"}, Answering(Sub() form.SimpleButton3.PerformClick()))
        Assert.Equal("", Settings.Engine)

        form.txtGoogleID.Text = "google-key"
        form.txtBingClientID.Text = "bing-key"
        form.cblogs.Checked = True
        form.cbformula.Checked = True
        form.cbcomments.Checked = False
        Assert.Equal({"Your settings are saved"}, Answering(Sub() form.SimpleButton3.PerformClick()))
        form.Close()
        ' Both keys are stored, even though only Google is the chosen engine.
        Assert.Equal({"Google", "google-key", "bing-key"}, {Settings.Engine, Settings.apikey, Settings.BingClientID})
        ' Shapes stays True from Configure, because the test never touches that box.
        Assert.Equal({True, True, False, True}, {Settings.logtranslateerrors, Settings.formulacells, Settings.comments, Settings.shapes})

        ' Reopening the form shows that it reads the saved settings back.
        Dim again = OpenSettings()
        Assert.Equal({"GoogleEngine", "google-key", "bing-key"}, {again.RadioGroup1.EditValue, again.txtGoogleID.Text, again.txtBingClientID.Text})
        Assert.True(again.cbformula.Checked)
        again.Close()
    End Sub

    <Fact>
    Public Sub TestConnectionButtonsReportSuccessWithAKeyAndFailureWithout()
        Configure("")
        Dim form = OpenSettings()
        Const Good As String = "All looks good. Go ahead and translate. Save the settings below and always save your work!!!"
        Const Bad As String = "Hmm. Something does not look right. Could not make a successful connection. Are you sure you have the correct API?"
        form.RadioGroup1.EditValue = "GoogleEngine"
        form.txtGoogleID.Text = "google-key"
        Assert.Equal({Good}, Answering(Sub() form.btGoogleTestConnection.PerformClick()))
        form.txtGoogleID.Text = ""
        Assert.Equal({Bad}, Answering(Sub() form.btGoogleTestConnection.PerformClick()))

        form.RadioGroup1.EditValue = "BingEngine"
        form.txtBingClientID.Text = "bing-key"
        Assert.Equal({Good}, Answering(Sub() form.btBingTestConnection.PerformClick()))
        form.txtBingClientID.Text = ""
        ' A Bing failure shows two boxes. The first holds the SOAP fault's text naming appId, and
        ' the second is the general failure message.
        Dim shown = Answering(Sub() form.btBingTestConnection.PerformClick())
        Assert.Contains("appId", shown(0))
        Assert.Equal(Bad, shown(1))
        form.Close()
    End Sub
End Class

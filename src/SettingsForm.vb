' The form mirrors the stored application settings. On load it copies the two service keys, the
' chosen translation engine and four option flags into its controls. Changing the radio group
' enables only the key box and buttons of the selected engine. Saving checks that the selected
' engine has a key, then writes every control back and persists the settings. Each test button
' sends "hello" for French translation and reports success only when the reply equals one exact
' expected word.
Imports System.Text.RegularExpressions
Public Class SettingsForm

    Private Sub SettingsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' An exception here skips the remaining assignments, so the later controls keep their
        ' designer values and no message is shown.
        Try
            txtGoogleID.Text = My.Settings.apikey
            txtBingClientID.Text = My.Settings.BingClientID

            ' Any stored engine other than "Google" or "Bing" selects the MyMemory option, which
            ' the save handler stores as "MyMemory".
            If My.Settings.Engine = "Google" Then
                RadioGroup1.EditValue = "GoogleEngine"
            ElseIf My.Settings.Engine = "Bing" Then
                RadioGroup1.EditValue = "BingEngine"
            Else
                RadioGroup1.EditValue = "CBMyMemory"
            End If

            cblogs.Checked = My.Settings.logtranslateerrors
            cbformula.Checked = My.Settings.formulacells
            cbcomments.Checked = My.Settings.comments
            cbshapes.Checked = My.Settings.shapes
        Catch ex As Exception

        End Try


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        'save the api for the app use
        My.Settings.apikey = txtGoogleID.Text
        My.Settings.Save()
        MsgBox("Your settings are saved")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        My.Settings.bingappid = txtBingClientID.Text
        My.Settings.Save()
    End Sub


    Private Sub Button1_Click_1(sender As Object, e As EventArgs)
        My.Settings.BingClientID = txtBingClientID.Text
        My.Settings.Save()
        MsgBox("Your settings are saved")
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Process.Start("www.alnovia.com/node/13")
    End Sub

    ''' <summary>
    ''' Each block sets all six controls, so the resulting state depends only on the current value;
    ''' a value outside the three known ones leaves the controls as they were.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGroup1.SelectedIndexChanged
        If RadioGroup1.EditValue = "GoogleEngine" Then
            Me.txtGoogleID.Enabled = True
            Me.txtBingClientID.Enabled = False
            Me.btGoogleLearnMore.Enabled = True
            Me.btGoogleTestConnection.Enabled = True

            Me.btBingLearnMore.Enabled = False
            Me.btBingTestConnection.Enabled = False
        End If

        If RadioGroup1.EditValue = "BingEngine" Then
            Me.txtGoogleID.Enabled = False
            Me.txtBingClientID.Enabled = True
            Me.btGoogleLearnMore.Enabled = False
            Me.btGoogleTestConnection.Enabled = False

            Me.btBingLearnMore.Enabled = True
            Me.btBingTestConnection.Enabled = True
        End If

        If RadioGroup1.EditValue = "CBMyMemory" Then
            Me.txtGoogleID.Enabled = False
            Me.txtBingClientID.Enabled = False
            Me.btGoogleLearnMore.Enabled = False
            Me.btGoogleTestConnection.Enabled = False

            Me.btBingLearnMore.Enabled = False
            Me.btBingTestConnection.Enabled = False
        End If

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Only the key of the selected engine is required; the other key may be blank.
        If RadioGroup1.EditValue = "GoogleEngine" And txtGoogleID.Text = "" Then
            MsgBox("You have selected Google as your main translation engine, please enter google API Key to continue")
        ElseIf RadioGroup1.EditValue = "BingEngine" And txtBingClientID.Text = "" Then
            MsgBox("You have selected Bing as your main translation engine, please enter client and secret keys to continue")
        Else
            If RadioGroup1.EditValue = "GoogleEngine" Then
                My.Settings.Engine = "Google"
            ElseIf RadioGroup1.EditValue = "BingEngine" Then
                My.Settings.Engine = "Bing"
            Else
                My.Settings.Engine = "MyMemory"
            End If

            ' Both keys are stored whatever engine is chosen, so switching engines later brings
            ' the earlier key back on the next load.
            My.Settings.apikey = txtGoogleID.Text
            My.Settings.BingClientID = txtBingClientID.Text

            My.Settings.logtranslateerrors = cblogs.Checked
            My.Settings.shapes = cbshapes.Checked
            My.Settings.comments = cbcomments.Checked
            My.Settings.formulacells = cbformula.Checked

            My.Settings.Save()
            MsgBox("Your settings are saved")
        End If
    End Sub


    Private Sub btBingLearnMore_Click(sender As Object, e As EventArgs) Handles btBingLearnMore.Click
        Process.Start("www.alnovia.com/node/13")
    End Sub

    ''' <summary>
    ''' Uses the Bing box's EditValue as the subscription key and expects exactly "Salut" back.
    ''' </summary>
    Private Sub btBingTestConnection_Click(sender As Object, e As EventArgs) Handles btBingTestConnection.Click
        Try
            Dim client = New TranslatorService.TranslatorServiceClient()
            client.SubscriptionKey = txtBingClientID.EditValue
            ' Reading Result blocks the UI thread until the call finishes. A failure surfaces as
            ' an AggregateException, which is why the catch shows the inner exception's message
            ' when there is one.
            Dim response = client.TranslateAsync("hello", "fr")
            If response.Result = "Salut" Then
                MsgBox("All looks good. Go ahead and translate. Save the settings below and always save your work!!!")
            Else
                MsgBox("Hmm. Something does not look right. Could not make a successful connection. Are you sure you have the correct API?")
            End If

        Catch ex As Exception
            MsgBox(If(ex.InnerException, ex).Message)
            MsgBox("Hmm. Something does not look right. Could not make a successful connection. Are you sure you have the correct API?")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the extracted translation equals "Bonjour". Example: a matched text
    ''' of translatedText": "Bonjour", splits on ':' into a second part that trims to "Bonjour", (10
    ''' characters). Mid from position 2 with length 7 drops the leading quote and the trailing
    ''' quote and comma, which leaves Bonjour.
    ''' </summary>
    Private Function testConnectiongoogle(ByVal mykey As String) As Boolean
        Dim url As String
        url = AddinModule.GOOGLE_TRANSLATE_URL & "?key=" & mykey & "&target=fr&q=hello"
        Dim s As String
        s = AddinModule.callWebService(url)
        ' The dot does not cross line breaks, so the match runs from the field name to the end of
        ' its line.
        Dim re = New Regex("translatedText?.+")
        Dim mycol = re.Match(s)
        Dim myarr = mycol.Value.Split(":"c)
        ' If nothing matched, Value is empty and indexing element 1 throws; the caller catches
        ' this.
        Dim j = Trim(myarr(1))
        Dim tt = Mid(j, 2, Len(j) - 3)

        If tt = "Bonjour" Then
            testConnectiongoogle = True
        Else
            testConnectiongoogle = False
        End If

    End Function

    Private Sub btGoogleTestConnection_Click(sender As Object, e As EventArgs) Handles btGoogleTestConnection.Click
        Try
            ' Exceptions from the request or the parsing end in the generic failure message below.
            Dim bres = testConnectiongoogle(txtGoogleID.Text)

            If bres = True Then
                MsgBox("All looks good. Go ahead and translate. Save the settings below and always save your work!!!", MsgBoxStyle.Information)
            Else
                MsgBox("Something does not look right. Could not make a successful connection. Are you sure you have the correct API?", MsgBoxStyle.Exclamation)
            End If


        Catch ex As Exception
            MsgBox("Hmm. Something does not look right. Could not make a successful connection. Are you sure you have the correct API?", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub btGoogleLearnMore_Click(sender As Object, e As EventArgs) Handles btGoogleLearnMore.Click
        Process.Start("www.alnovia.com/node/13")
    End Sub

End Class

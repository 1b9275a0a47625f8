''' <summary>
''' Fills the captions of the Garnetia form's menus, labels and buttons from the language file
''' lngs.ini, looking up each key through readINI.readingall with the code held in language. When
''' languagedbl is not "empty", each label and button then gets a line break and the same key in
''' that second language, so it shows two stacked captions. The language, languagedbl and lngfile
''' fields are shared state and must hold the wanted values before menuelng runs.
''' </summary>
Module mdoLng
    Public mnuDatei, mnuEinstellungen, mnuVerzeichnisse, txtTitel1, txtCharge1, txtAnzahl1, txtBTNneueCharge1, txtTitel2, txtCharge2, txtAnzahl2, txtBTNneueCharge2, txtBTNSpeichern2 As String
    ''' <summary>
    ''' The defaults put CZ captions first and ENG beneath them; lngfile is built once, when the
    ''' module is first used, from whatever readINI.App_Path holds at that moment.
    ''' </summary>
    Public language = "CZ", languagedbl = "ENG", lngfile = readINI.App_Path & "lngs.ini"
    Public txtBTNSpeichern1 = ""
    Sub menuelng()
        ' The window title is a fixed string and is not looked up in any language.
        Garnetia.Text = "GarneTia SOLLAVO - G01872 V1.0.3"
        ' Menu items only ever get the primary language; the bilingual block below leaves them
        ' untouched.
        Garnetia.VerzeichnisseToolStripMenuItem.Text = readINI.readingall("txtTitel1 ", language, "mnuFolder", "cccc", lngfile)
        Garnetia.DateiToolStripMenuItem.Text = readINI.readingall("txtTitel1 ", language, "mnuDatei", "cccc", lngfile)
        Garnetia.EinstellungenToolStripMenuItem.Text = readINI.readingall("txtTitel1 ", language, "mnuSetting", "cccc", lngfile)

        ' Plain assignment here resets each caption, so a repeated call rebuilds the text instead
        ' of piling up extra lines from earlier runs.
        Garnetia.Label3.Text = readINI.readingall("txtTitel1 ", language, "txtTitel1", "cccc", lngfile)
        Garnetia.Label1.Text = readINI.readingall("txtCharge1", language, "txtCharge1", "cccc", lngfile)
        Garnetia.Label5.Text = readINI.readingall(txtCharge1, language, "txtanzahl1", "cccc", lngfile)
        Garnetia.neueCharge1.Text = readINI.readingall(txtCharge1, language, "txtbtnneueCharge1", "cccc", lngfile)
        Garnetia.btnSpeichernLinie1.Text = readINI.readingall(txtCharge1, language, "txtBTNSpeichern1", "cccc", lngfile)

        Garnetia.Label2.Text = readINI.readingall("txtTitel1 ", language, "txtTitel2", "cccc", lngfile)
        Garnetia.Label6.Text = readINI.readingall("txtCharge1", language, "txtCharge2", "cccc", lngfile)
        Garnetia.Label4.Text = readINI.readingall(txtCharge1, language, "txtanzahl2", "cccc", lngfile)
        Garnetia.neueCharge2.Text = readINI.readingall(txtCharge1, language, "txtbtnneueCharge2", "cccc", lngfile)
        Garnetia.btnSpeichernLinie2.Text = readINI.readingall(txtCharge1, language, "txtbtnSpeichern2", "cccc", lngfile)

        ' "empty" switches off the second line. Example: with CZ and ENG, Label3 ends up as the CZ
        ' txtTitel1 text, a line break, then the ENG txtTitel1 text.
        If languagedbl <> "empty" Then
            ' Chr(13) + Chr(10) is a CR LF pair, which shows as a line break inside the control's
            ' caption.
            Garnetia.Label3.Text += Chr(13) + Chr(10)
            Garnetia.Label3.Text += readINI.readingall("txtTitel1", languagedbl, "txtTitel1", "cccc", lngfile)
            Garnetia.Label1.Text += Chr(13) + Chr(10)
            Garnetia.Label1.Text += readINI.readingall("txtCharge1", languagedbl, "txtCharge1", "cccc", lngfile)
            Garnetia.Label5.Text += Chr(13) + Chr(10)
            Garnetia.Label5.Text += readINI.readingall(txtCharge1, languagedbl, "txtanzahl1", "cccc", lngfile)
            Garnetia.neueCharge1.Text += Chr(13) + Chr(10)
            Garnetia.neueCharge1.Text += readINI.readingall(txtCharge1, languagedbl, "txtbtnneueCharge1", "cccc", lngfile)
            Garnetia.btnSpeichernLinie1.Text += Chr(13) + Chr(10)
            Garnetia.btnSpeichernLinie1.Text += readINI.readingall(txtCharge1, languagedbl, "txtBTNSpeichern1", "cccc", lngfile)

            Garnetia.Label2.Text += Chr(13) + Chr(10)
            Garnetia.Label2.Text += readINI.readingall("txtTitel2", languagedbl, "txtTitel2", "cccc", lngfile)
            Garnetia.Label6.Text += Chr(13) + Chr(10)
            Garnetia.Label6.Text += readINI.readingall("txtCharge2", languagedbl, "txtCharge2", "cccc", lngfile)
            Garnetia.Label4.Text += Chr(13) + Chr(10)
            Garnetia.Label4.Text += readINI.readingall(txtCharge2, languagedbl, "txtanzahl2", "cccc", lngfile)
            Garnetia.neueCharge2.Text += Chr(13) + Chr(10)
            Garnetia.neueCharge2.Text += readINI.readingall(txtCharge2, languagedbl, "txtbtnneueCharge2", "cccc", lngfile)
            Garnetia.btnSpeichernLinie2.Text += Chr(13) + Chr(10)
            Garnetia.btnSpeichernLinie2.Text += readINI.readingall(txtCharge2, languagedbl, "txtBTNSpeichern2", "cccc", lngfile)
        End If

    End Sub
End Module

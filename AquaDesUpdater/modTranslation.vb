''' <summary>
''' Loads interface translations into a two-column table and looks up translated strings. Column 0
''' holds key texts from sprachindex.txt and column 1 the lines of a language file, paired by line
''' number, so both files must keep the same line order. languagesManage fills column 0, reads the
''' language name from an ini file, then fills column 1; ü_kt gives translations only after that
''' sequence. Lookups first replace umlauts and a few symbols, and fall back to the replaced input
''' when no translation exists.
''' </summary>
Module modTranslation

    Public filenum As Short
    ''' <summary>
    ''' Rows 0 to 4000, column 0 holding keys and column 1 translations; the loaders start at row 1,
    ''' so row 0 stays unfilled.
    ''' </summary>
    Dim spr_ans_grnd(4000, 1) As String 'Für Sprachdateien
    ''' <summary>
    ''' languagesManage overwrites this; "english" matches no Case in sprachdatei_öffnen, so it
    ''' would fall through to englisch.txt.
    ''' </summary>
    Dim sprachwahl As String = "english"

    '##########################################################################
    Public Sub languagesManage()
        öffnen_textbausteine()   ' Sprachdatei öffnen
        ' Runs after the keys are loaded and before the language file, because sprachdatei_öffnen
        ' selects its file from this value.
        sprachwahl = lesen_Aquades_ini("language")
        sprachdatei_öffnen()     ' bekommt value deutsch, englisch etc. //
    End Sub


#Region "Sprachmodul"
    ''' <summary>
    ''' Returns "deutsch" unless _IS_DE_VERSION is 0 and the ini has a line containing the key plus
    ''' "="; then it returns everything after the last "=" of the first such line, untrimmed.
    ''' Example: "language=polnisch " with a trailing space matches no Case later, so English is
    ''' loaded.
    ''' </summary>
    Private Function lesen_Aquades_ini(ByVal language_ As String) As String 'Fragt eintraege in der aquades.ini Datei ab
        Dim file_name As String = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\IxvoFen GmbH\Aqua Designer\aquades.ini"

        Dim language As String = "deutsch" 'std

#If _IS_DE_VERSION = 0 Then

        If System.IO.File.Exists(file_name) Then 'Wenn die Datei existiert
            For Each line As String In System.IO.File.ReadLines(file_name) ' Datei zeilenweise auslesen
                If line.Contains(language_ & "=") Then ' Überprüfen ob diese Zeile ausvaluemesstellen enthält
                    language = line.Substring(line.LastIndexOf("=") + 1) ' Wenn ja, auslesen
                    Exit For ' Und Schleife beendigen
                End If
            Next
        End If
#End If
        Return language

    End Function

    '##########################################################################
    Public Sub sprachdatei_öffnen()
        Dim i As Short
        Dim text_i As String = ""
        Dim text_oberflaeche As String = ""
        On Error GoTo SPRACHDATEI_öffnen_fehler
        If My.Application.Info.DirectoryPath & "\lang\englisch.txt" <> "" Then 'Textbausteine immer eingeben, da auf klartext zugegriffen wird
            i = 0
            ' English is loaded first as a base so rows the chosen file leaves empty still have
            ' text. The final Nothing is stored too, so at most 3999 lines fit before the index
            ' passes 4000 and the error handler runs.
            Using reader As New IO.StreamReader(My.Application.Info.DirectoryPath & "\lang\englisch.txt")

                Do
                    i += 1
                    spr_ans_grnd(i, 1) = reader.ReadLine()
                Loop Until spr_ans_grnd(i, 1) Is Nothing
                reader.Close()

            End Using

        End If
        Select Case sprachwahl
            Case "deutsch"
                text_i = My.Application.Info.DirectoryPath & "\lang\deutsch.txt"
            Case "englisch"
                text_i = My.Application.Info.DirectoryPath & "\lang\englisch.txt"
            Case "ungarisch"
                text_i = My.Application.Info.DirectoryPath & "\lang\ungarisch.txt"
            Case "polnisch"
                text_i = My.Application.Info.DirectoryPath & "\lang\polnisch.txt"
            Case "tschechisch"
                text_i = My.Application.Info.DirectoryPath & "\lang\tschechisch.txt"
            Case "franzoesisch"
                text_i = My.Application.Info.DirectoryPath & "\lang\franzoesisch.txt"
            Case "bulgarisch"
                text_i = My.Application.Info.DirectoryPath & "\lang\bulgarisch.txt"
            Case "rumaenisch"
                text_i = My.Application.Info.DirectoryPath & "\lang\rumaenisch.txt"
            Case "spanisch"
                text_i = My.Application.Info.DirectoryPath & "\lang\spanisch.txt"
            Case "chinesisch"
                text_i = My.Application.Info.DirectoryPath & "\lang\chinesisch.txt"
            Case "kroatisch"
                text_i = My.Application.Info.DirectoryPath & "\lang\kroatisch.txt"
            Case "slowenisch"
                text_i = My.Application.Info.DirectoryPath & "\lang\slowenisch.txt"
            Case "russisch"
                text_i = My.Application.Info.DirectoryPath & "\lang\russisch.txt"
            Case "tuerkisch"
                text_i = My.Application.Info.DirectoryPath & "\lang\tuerkisch.txt"
            Case Else '  Englisch als Vorgabe
                text_i = My.Application.Info.DirectoryPath & "\lang\englisch.txt"
        End Select
        i = 0

        If (System.IO.File.Exists(text_i)) Then

            Using reader As New IO.StreamReader(text_i)

                Do
                    i += 1
                    text_oberflaeche = reader.ReadLine()
                    ' Empty lines keep the English text, and the final Nothing also fails this
                    ' test, so it is not stored; i still advances, keeping rows aligned with
                    ' sprachindex.txt.
                    If text_oberflaeche <> "" Then
                        spr_ans_grnd(i, 1) = text_oberflaeche

                    End If

                Loop Until text_oberflaeche Is Nothing

                reader.Close()

            End Using
        Else
            MsgBox("File not found: " & text_i)
        End If
        Exit Sub
SPRACHDATEI_öffnen_fehler:

        ' Any runtime error in this Sub lands here; the message goes through ü_kt, so it appears
        ' translated if the table already holds it.
        MsgBox(ü_kt("Die für die gewählte Sprache erforderliche Datei der Textbausteine wurde nicht gefunden!"))

    End Sub


#End Region
    '##########################################################################
    Public Sub öffnen_textbausteine()
        Dim i As Integer = 0
        Dim Dateiname As String
        On Error GoTo öffnen_textbausteine_fehler
        filenum = CType(FreeFile(), Short)
        Dateiname = My.Application.Info.DirectoryPath & "\lang\sprachindex.txt"
        ' Öffnen der Datei notwendig, danach wieder schließen!!!
        FileOpen(filenum, Dateiname, OpenMode.Input)
        i = 0
        'Einlesen der Zeilen in Feldwerte der Datei filevi
        Do Until EOF(filenum)
            i = i + 1
            ' Lines fill rows 1 upward in column 0; a 4001st line raises an index error and jumps
            ' to the handler.
            spr_ans_grnd(i, 0) = LineInput(filenum)
        Loop
        FileClose(filenum)
        Exit Sub
öffnen_textbausteine_fehler:

        MsgBox(ü_kt("Die Datei für die deutsche Oberfläche konnte nicht gefunden werden."))
    End Sub

    '##########################################################################
    Public Function ü_kt(ByVal Text As String) As String

        'Zuordnen in normalen Text aus Textbaustein
        Dim Uebersetzung As String = ""
        Dim i As Short

        If Text Is Nothing Then
            Text = ""
        End If
        ' Sonderzeichen ändern
        UmlauteErsetzenAD(Text) ' Sonderzeichen müssen ersetzt, um auf txt bausteine zuzugreifen
        'Suchen nach dem passenden Text im Feld
        For i = 0 To 4000
            If Text = spr_ans_grnd(i, 0) Then
                Uebersetzung = spr_ans_grnd(i, 1) ' gefunden Übersetzung
                Exit For
            End If
        Next i
        If Uebersetzung = "" Then
            'wenn nicht im Feld, Originaltext zuordnen, falls nicht in Datei
            Uebersetzung = Text
        End If

        Return Uebersetzung

    End Function


    ''' <summary>
    ''' ByRef rewrites the caller's variable, and keys in sprachindex.txt must use this replaced
    ''' form to match. Example: "Fläche in m²" becomes "Flaeche in m2".
    ''' </summary>
    Private Sub UmlauteErsetzenAD(ByRef Text As String)
        ' UMLAUTE ERSETZEN
        ' !!! Funktion muss identisch mit Funktion AQUADES.MODUMLAUTE sein!!!

        'Ä
        Text = Text.Replace("Ä", "Ae")

        'ä
        Text = Text.Replace("ä", "ae")

        'Ö
        Text = Text.Replace("Ö", "Oe")

        'ö
        Text = Text.Replace("ö", "oe")

        'Ü
        Text = Text.Replace("Ü", "Ue")

        'ü
        Text = Text.Replace("ü", "ue")

        'ß
        Text = Text.Replace("ß", "ss")

        '²
        Text = Text.Replace("²", "2")

        '³
        Text = Text.Replace("³", "3")

        '° Grad zum Schluss
        Text = Text.Replace("°", "Grad")

        '€
        Text = Text.Replace("€", "Euro")

    End Sub

End Module

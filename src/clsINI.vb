' Reads and writes INI-style text files made of "[section]" header lines and "key=value" lines,
' where anything after a ";" is treated as a comment. Every public method loads the whole file
' with File.ReadAllLines, trims each line and cuts its comment, then uses getSezione, getKey and
' getValue to split headers and pairs. Section and key names are compared exactly and
' case-sensitively. Any exception is swallowed, so reads fall back to an empty array or the
' default, and writes simply leave the file as it was. INI_SCRIVI and INI_LEGGI only forward to
' INIWrite and INIRead.
Imports System.IO

Public Class clsINI
    ''' <summary>
    ''' Returns the key names, not the values, of the first section whose header matches
    ''' SectionName, in file order; lines without "=" are skipped, and an exception returns whatever
    ''' keys were collected before it.
    ''' </summary>
    Public Shared Function INIRead(ByVal INIPath As String, ByVal SectionName As String) As String()
        Dim strReturnValue As String() = New String() {}
        Try
            Dim FileLines As String() = File.ReadAllLines(INIPath)
            Dim SectionNameLine As Integer
            Dim TrovatoIniziosez As Boolean = False
            Dim KeyNameLine As Integer
            ' If no header matches, the counter ends at FileLines.Length, so the key loop below
            ' runs zero times and the empty array is returned.
            For SectionNameLine = 0 To FileLines.Length - 1
                'toglie gli spazi all'inizio e alla fine delal linea corrente
                Dim Curline As String = FileLines(SectionNameLine).Trim()
                'toglie i commenti
                If Curline.IndexOf(";") <> -1 Then
                    ' A ";" anywhere cuts the line, even inside a value: "path=a;b" is read as
                    ' "path=a".
                    Dim iLenghtCommento As Integer = Curline.IndexOf(";")
                    Curline = Curline.Substring(0, iLenghtCommento)
                End If
                If Curline.StartsWith("[") Then
                    If getSezione(Curline) = SectionName Then
                        TrovatoIniziosez = True
                        Exit For
                    End If
                End If
            Next
            ' Scanning starts on the line after the matched header and stops at the next header.
            For KeyNameLine = SectionNameLine + 1 To FileLines.Length - 1
                If TrovatoIniziosez = True Then
                    Dim Curline As String = FileLines(KeyNameLine).Trim()
                    'toglie i commenti
                    If Curline.IndexOf(";") <> -1 Then
                        Dim iLenghtCommento As Integer = Curline.IndexOf(";")
                        Curline = Curline.Substring(0, iLenghtCommento)
                    End If
                    If Curline.StartsWith("[") Then
                        'Siamo nella sezione successiva
                        Return strReturnValue
                    Else

                        If Curline.IndexOf("=") <> -1 Then
                            'in questo punto leggiamo i dati dalla lista in modo da caricarli sulla richiesta del programma chiamante
                            Dim curkey As String = getKey(Curline)
                            'aggiunge un posto nella lista...
                            ReDim Preserve strReturnValue(strReturnValue.Length)
                            strReturnValue(strReturnValue.Length - 1) = curkey
                        End If
                    End If
                End If
            Next
            'non ha trovato la sezione cercata
            Return strReturnValue
        Catch ex As Exception
            Return strReturnValue
        End Try
    End Function
    ''' <summary>
    ''' Trovato is recomputed at every header, so a section name that appears twice is searched in
    ''' both blocks; the first matching key wins, and an empty value returns "" rather than
    ''' DefaultValue.
    ''' </summary>
    Public Shared Function INIRead(ByVal INIPath As String, ByVal SectionName As String, ByVal KeyName As String, ByVal DefaultValue As String) As String
        Try
            Dim FileLines As String() = File.ReadAllLines(INIPath)
            Dim SectionNameLine As Integer
            Dim Trovato As Boolean = False
            For SectionNameLine = 0 To FileLines.Length - 1
                'toglie gli spazi all'inizio e alla fine delal linea corrente
                Dim Curline As String = FileLines(SectionNameLine).Trim()
                'toglie i commenti
                If Curline.IndexOf(";") <> -1 Then
                    Dim iLenghtCommento As Integer = Curline.IndexOf(";")
                    Curline = Curline.Substring(0, iLenghtCommento)
                End If
                If Curline.StartsWith("[") Then
                    Trovato = (getSezione(Curline) = SectionName)
                ElseIf (Trovato = True) AndAlso (Curline.IndexOf("=") <> -1) AndAlso getKey(Curline) = KeyName Then
                    Return getValue(Curline)
                End If
            Next
            Return DefaultValue
        Catch ex As Exception
            Return DefaultValue
        End Try
    End Function

    Public Shared Sub INIWrite(ByVal INIPath As String, ByVal SectionName As String, ByVal KeyName As String, ByVal TheValue As String)
        Try
            ' A missing file is created with just the header and the one pair.
            If Not File.Exists(INIPath) Then
                Dim curini() As String = New String(1) {}
                curini(0) = "[" + SectionName + "]"
                curini(1) = KeyName + "=" + TheValue
                File.WriteAllLines(INIPath, curini)
                Exit Sub
            End If
            Dim FileLines As String() = File.ReadAllLines(INIPath)
            Dim SectionNameLine As Integer
            Dim TrovatoIniziosez As Boolean = False
            For SectionNameLine = 0 To FileLines.Length - 1
                'toglie gli spazi all'inizio e alla fine delal linea corrente
                Dim Curline As String = FileLines(SectionNameLine).Trim()
                'toglie i commenti
                If Curline.IndexOf(";") <> -1 Then
                    Dim iLenghtCommento As Integer = Curline.IndexOf(";")
                    Curline = Curline.Substring(0, iLenghtCommento)
                End If

                If Curline.StartsWith("[") AndAlso getSezione(Curline) = SectionName Then
                    TrovatoIniziosez = True
                    Exit For
                End If
            Next
            If TrovatoIniziosez Then
                Dim KeyNameLine As Integer
                ' Only the lines of the matched section are examined; the first line holding
                ' KeyName is the one updated.
                For KeyNameLine = SectionNameLine + 1 To FileLines.Length - 1
                    Dim Curline As String = FileLines(KeyNameLine).Trim()
                    'toglie i commenti
                    If Curline.IndexOf(";") <> -1 Then
                        Dim iLenghtCommento As Integer = Curline.IndexOf(";")
                        Curline = Curline.Substring(0, iLenghtCommento)
                    End If
                    'non ha trovato il parametro cercato ma è arrivato all'inizio di nuova sezione
                    If Curline.StartsWith("[") Then
                        ' A missing key is inserted just before the next header. Example:
                        ' ["[a]","x=1","[b]"] writing y=2 into a gives KeyNameLine=2; the array
                        ' grows to 4, the shift yields ["[a]","x=1","[b]","[b]"], then index 2
                        ' becomes "y=2", giving ["[a]","x=1","y=2","[b]"].
                        ReDim Preserve FileLines(FileLines.Length)
                        For i As Integer = FileLines.Length - 1 To KeyNameLine + 1 Step -1
                            FileLines(i) = FileLines(i - 1)
                        Next
                        Dim newKey As String = KeyName + "=" + TheValue
                        FileLines(KeyNameLine) = newKey
                        File.WriteAllLines(INIPath, FileLines)
                        Exit Sub
                    ElseIf (Curline.IndexOf("=") <> -1) AndAlso (getKey(Curline) = KeyName) Then
                        ' The whole line is rewritten as KeyName=TheValue, so any trailing comment
                        ' and original spacing around "=" are dropped.
                        Dim newKey As String = KeyName + "=" + TheValue
                        FileLines(KeyNameLine) = newKey
                        File.WriteAllLines(INIPath, FileLines)
                        Exit Sub
                    End If
                Next
            End If
            'Se arrivo qua devo aggiungere la sezione o la chiave come mai vista prima
            If TrovatoIniziosez Then
                ReDim Preserve FileLines(FileLines.Length)

                Dim newKey As String = KeyName + "=" + TheValue
                FileLines(FileLines.Length - 1) = newKey
                'inserisce in ultima posizione
            Else
                'devo creare la sezione nuova
                ReDim Preserve FileLines(FileLines.Length + 1)
                FileLines(FileLines.Length - 2) = "[" + SectionName + "]"
                Dim newKey As String = KeyName + "=" + TheValue
                FileLines(FileLines.Length - 1) = newKey
            End If
            File.WriteAllLines(INIPath, FileLines)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the text between the first "[" and the first "]", untrimmed, so "[ a ]" yields " a "
    ''' and matches no "a"; a line without "]" makes Substring throw, which the callers' Catch
    ''' blocks absorb.
    ''' </summary>
    Private Shared Function getSezione(ByVal s As String) As String
        Dim iPosIni As Integer = s.IndexOf("[")
        Dim iPosFine As Integer = s.IndexOf("]")
        Return s.Substring(iPosIni + 1, iPosFine - iPosIni - 1)
    End Function
    Private Shared Function getKey(ByVal s As String) As String

        ' Splits on the first "=", so "a=b=c" gives key "a".
        Dim iPos As Integer = s.IndexOf("=")
        Return s.Substring(0, iPos).Trim
    End Function
    ''' <summary>
    ''' Everything after the first "=" is the value, so "a=b=c" gives "b=c", trimmed of spaces.
    ''' </summary>
    Private Shared Function getValue(ByVal s As String) As String
        Dim iPos As Integer = s.IndexOf("=")
        Return s.Substring(iPos + 1).Trim
    End Function

    'nell'utilizzo precedente della libreria le funzioni erano di tipo non Public 
    'in modo da poterle lasciare compatibili con il software già rilasciato rinominare 
    'questi paramentri aggiungendo "_LEGGI" ritornando i nomi delle funzioni leggibili in prima versione
    Public Shared Sub INI_SCRIVI(ByVal pstrFile As String, ByVal pstrSezione As String, ByVal pstrChiave As String, ByVal pstrValore As String)
        ' Same arguments in the same order as INIWrite.
        INIWrite(pstrFile, pstrSezione, pstrChiave, pstrValore)
    End Sub
    Public Shared Function INI_LEGGI(ByVal pstrFile As String, ByVal pstrSezione As String, ByVal pstrChiave As String, ByVal pstrDefault As String) As String
        Return INIRead(pstrFile, pstrSezione, pstrChiave, pstrDefault)
    End Function
    Public Shared Function INI_LEGGI(ByVal pstrFile As String, ByVal pstrSezione As String) As String()
        Return INIRead(pstrFile, pstrSezione)
    End Function
End Class

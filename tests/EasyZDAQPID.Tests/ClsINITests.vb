Imports System.IO
Imports Xunit

''' <summary>
''' Checks clsINI's reading and writing of INI files against files it builds itself. xUnit makes a
''' new instance for each fact, so each test gets its own randomly named temporary folder from the
''' constructor and loses it in Dispose. Scrivi replaces prova.ini with the given lines before the
''' calls under test.
''' </summary>
Public Class ClsINITests
    Implements IDisposable

    ''' <summary>
    ''' GetRandomFileName gives each instance a fresh folder, so tests running at the same time
    ''' never touch the same prova.ini.
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly ini As String = Path.Combine(cartella, "prova.ini")

    Public Sub New()
        Directory.CreateDirectory(cartella)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The recursive delete also removes the files that INI_SCRIVI creates.
        Directory.Delete(cartella, True)
    End Sub

    Private Sub Scrivi(ParamArray righe As String())
        File.WriteAllLines(ini, righe)
    End Sub

    <Fact>
    Public Sub ReadsAKeyOfItsOwnSectionWithoutComments()
        Scrivi("; settings", "[GENERAL]", "LANGUAGE = it ; chosen by the user", "[HELP-en]", "LANGUAGE=en", "3=page3")

        Assert.Equal("it", clsINI.INI_LEGGI(ini, "GENERAL", "LANGUAGE", "en"))
        Assert.Equal("en", clsINI.INI_LEGGI(ini, "HELP-en", "LANGUAGE", "x"))
        Assert.Equal("none", clsINI.INI_LEGGI(ini, "GENERAL", "UPDATE", "none"))
        Assert.Equal("none", clsINI.INI_LEGGI(ini, "GENERAL", "3", "none"))     ' only in the next section
        Assert.Equal("none", clsINI.INI_LEGGI(ini, "MISSING", "LANGUAGE", "none"))
        ' A file that doesn't exist gives the default, not an exception.
        Assert.Equal("none", clsINI.INI_LEGGI(Path.Combine(cartella, "missing.ini"), "GENERAL", "LANGUAGE", "none"))
    End Sub

    <Fact>
    Public Sub ListsTheKeysOfOneSection()
        Scrivi("[A]", "x=1", "; only a comment", "", "y = 2 ; note", "[B]", "z=3")

        ' Blank and comment-only lines give no key, and a key keeps neither its surrounding spaces
        ' nor its trailing comment.
        Assert.Equal(New String() {"x", "y"}, clsINI.INI_LEGGI(ini, "A"))
        Assert.Equal(New String() {"z"}, clsINI.INI_LEGGI(ini, "B"))
        Assert.Empty(clsINI.INI_LEGGI(ini, "C"))
        Assert.Empty(clsINI.INI_LEGGI(Path.Combine(cartella, "missing.ini"), "A"))
    End Sub

    <Fact>
    Public Sub WritesANewFile()
        clsINI.INI_SCRIVI(ini, "GENERAL", "LANGUAGE", "it")

        ' A new file holds only the header and the key, with no blank lines around them.
        Assert.Equal(New String() {"[GENERAL]", "LANGUAGE=it"}, File.ReadAllLines(ini))
    End Sub

    <Fact>
    Public Sub WritesKeysAndSectionsIntoAnExistingFile()
        Scrivi("[A]", "x=1 ; old", "[B]", "z=3")

        clsINI.INI_SCRIVI(ini, "A", "y", "2")
        clsINI.INI_SCRIVI(ini, "A", "x", "5")
        clsINI.INI_SCRIVI(ini, "B", "w", "4")
        clsINI.INI_SCRIVI(ini, "C", "k", "v")

        ' A new key goes after the last key of its section, before the next header. A key that
        ' already exists is replaced where it stands and loses its comment. An unknown section is
        ' added at the end of the file.
        Assert.Equal(New String() {"[A]", "x=5", "y=2", "[B]", "z=3", "w=4", "[C]", "k=v"}, File.ReadAllLines(ini))
    End Sub

End Class

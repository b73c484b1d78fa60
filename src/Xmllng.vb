' Loads a language file from the Languages folder under the program's start-up path into a shared
' XDocument, then copies each string in it into variables. readlng must run before those variables
' hold file text, and calling it again replaces the document and overwrites every value.
Imports System.Xml.Linq
Imports Microsoft.VisualBasic

Module xmllng
    ''' <summary>
    ''' Holds the last loaded language document and stays Nothing until readlng succeeds.
    ''' </summary>
    Public xdoclng As XDocument

    Public Sub readlng(ByVal file As String)
        ' The name comes without folder or extension, so "English" opens Languages\English.lngx; a
        ' missing or malformed file makes Load throw before anything below changes.
        xdoclng = XDocument.Load(Application.StartupPath & "\Languages\" & file & ".lngx")

        ' Each axis path reads the first matching element's text; for an absent element, Value
        ' gives Nothing rather than raising an error.
        labtlang = xdoclng.<Language>.<Info>.<Lang>.Value
        labtversion = xdoclng.<Language>.<Info>.<Version>.Value
        labtauthor = xdoclng.<Language>.<Info>.<Author>.Value
        labtdate = xdoclng.<Language>.<Info>.<Date>.Value
        labtwebsite = xdoclng.<Language>.<Info>.<WSite>.Value
        labtemail = xdoclng.<Language>.<Info>.<EMail>.Value
        lok = xdoclng.<Language>.<Generic>.<OK>.Value
        lcancel = xdoclng.<Language>.<Generic>.<Cancel>.Value
        lerror = xdoclng.<Language>.<Generic>.<Error>.Value
        lmnuexit = xdoclng.<Language>.<Main>.<MNUExit>.Value
        lbtnstart = xdoclng.<Language>.<Main>.<BTNStart>.Value
        lbtnstop = xdoclng.<Language>.<Main>.<BTNStop>.Value
        lbtnopz = xdoclng.<Language>.<Main>.<MNUOpz>.Value
        lbtnupdates = xdoclng.<Language>.<Main>.<MNUUpdates>.Value
        lbtnhelp = xdoclng.<Language>.<Main>.<MNUHelp>.Value
        lbtninfo = xdoclng.<Language>.<Main>.<MNUInfo>.Value
        lselected = xdoclng.<Language>.<Main>.<Selected>.Value
        lstatus = xdoclng.<Language>.<Main>.<Status>.Value
        lenabled = xdoclng.<Language>.<Main>.<Enabled>.Value
        ldisabled = xdoclng.<Language>.<Main>.<Disabled>.Value
        laction = xdoclng.<Language>.<Main>.<Action>.Value
        lstarted = xdoclng.<Language>.<Main>.<Started>.Value
        lstopped = xdoclng.<Language>.<Main>.<Stopped>.Value
        lbtnsound = xdoclng.<Language>.<Main>.<BTNSound>.Value
        lopensoundtitle = xdoclng.<Language>.<Main>.<OpenSoundTitle>.Value
        lopensoundfilter = xdoclng.<Language>.<Main>.<OpenSoundFilter>.Value
        lballontip = xdoclng.<Language>.<Main>.<MSGTray>.Value
        ltime = xdoclng.<Language>.<Main>.<MSGTime>.Value
        lselectsound = xdoclng.<Language>.<Main>.<MSGSelectSound>.Value

        ' Sections are separate child groups of the root, so a tag such as Text yields different
        ' strings under Update and Options.
        lupdtext = xdoclng.<Language>.<Update>.<Text>.Value
        lupdcurrent = xdoclng.<Language>.<Update>.<Current>.Value
        lupdlatest = xdoclng.<Language>.<Update>.<Latest>.Value
        lupdbtnupdate = xdoclng.<Language>.<Update>.<BTNUpdate>.Value
        lupdateavailable = xdoclng.<Language>.<Update>.<MSGUpdate>.Value

        lopztext = xdoclng.<Language>.<Options>.<Text>.Value
        lopzbox1text = xdoclng.<Language>.<Options>.<Box1>.Value
        lopzbox3text = xdoclng.<Language>.<Options>.<Box3>.Value
        lopzprew = xdoclng.<Language>.<Options>.<BTNPreview>.Value
        lopzstartwin = xdoclng.<Language>.<Options>.<StartWin>.Value
        lopzupdates = xdoclng.<Language>.<Options>.<Updates>.Value


    End Sub

End Module

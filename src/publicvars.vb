''' <summary>
''' Holds state shared across forms. The string fields hold interface text; splash uses lupdtext and
''' lupdateavailable for its update prompt. splash fills varlang, vartheme and varupdates from the
''' registry, and sets spl True when it closes to open the download page instead of showing main.
''' </summary>
Public Module publicvars

#Region "VAR"
    Public lok, lcancel, lerror, lmnuexit, lbtnstart, lbtnstop As String
    Public lbtnopz, lbtnupdates, lbtnhelp, lbtninfo As String
    Public lselected, lstatus, lenabled, ldisabled, laction, lstarted, lstopped, lbtnsound, lopensoundtitle, lopensoundfilter As String
    Public lballontip, ltime, lselectsound As String
    Public lupdtext, lupdcurrent, lupdlatest, lupdbtnupdate, lupdateavailable As String
    Public lopztext, lopzbox1text, lopzbox3text, lopzprew, lopzstartwin, lopzupdates As String
    Public labtlang, labtversion, labtauthor, labtdate, labtemail, labtwebsite As String
    Public varlang, vartheme As String
    Public varupdates As Boolean
    Public ext As Boolean = False
    Public spl As Boolean = False
#End Region

End Module

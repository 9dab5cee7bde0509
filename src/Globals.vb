' Shared state and helpers for the slide loader program: the PRIORLib device handles, a timing
' import, and the transfer flags sit here for the forms to read and write. Cassette and slide
' records live in fixed arrays, and each slide record is paired with a Label by index.
' initialiseDataStructures resets everything by calling initSlide for each slot, and toLogic and
' toBool convert between Boolean and 0/1 integers.
Option Strict On
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.IO


Module Globals
    'Declare and define data structures
    Public objStreamWriter As IO.StreamWriter
    Public Declare Function timeGetTime Lib "WINMM.DLL" () As Integer
    Public STAGESLIDE As Integer
    Public ARMSLIDE As Integer
    Public myScan As PRIORLib.Scan
    Public myTTL As PRIORLib.TTL
    Public myStage As PRIORLib.Stage
    Public mySL As PRIORLib.SlideLoader
    Public NotFromSoak As Boolean
    Public movingSlide As Integer
    Public FromSlide As Long
    Public ToSlide As Long
    Public soakInProgress As Long
    Public CassettesFitted As Long
    Public TransferState As Long

    Public Enum SlideStatus
        fitted = 0
    End Enum


    Structure SLCassette
        Dim fitted As Boolean
        Dim Scanned As Boolean
        Dim XPosition As Integer
    End Structure

    ''' <summary>
    ''' Upper bound 4 gives indices 0 to 4, but the reset loop clears only 1 to 4.
    ''' </summary>
    Public Cassettes(4) As SLCassette

    Structure SLSlide
        Dim moving As Boolean
        Dim fitted As Boolean
        Dim processed As Boolean
        Dim BarCode As String
        Dim SlideIndex As Integer
    End Structure

    ''' <summary>
    ''' Upper bound 201 gives 202 entries, matched index for index by lblSlide. Each lblSlide entry
    ''' must hold a Label before initSlide runs, because it sets BackColor on it.
    ''' </summary>
    Public Slides(201) As SLSlide
    Public lblSlide(201) As Label

    'Declare methods
    Sub initSlide(ByRef slide As Integer)
        Slides(slide).BarCode = ""
        Slides(slide).SlideIndex = slide
        Slides(slide).fitted = False
        Slides(slide).processed = False
        lblSlide(slide).BackColor = SystemColors.Control
        frmLoader.ToolTip1.SetToolTip(lblSlide(slide), "")

    End Sub
    Sub initialiseDataStructures()
        'Initialise the world
        Dim cidx As Integer
        Dim idx As Integer
        soakInProgress = 0
        For cidx = 1 To 4
            Cassettes(cidx).fitted = False
            Cassettes(cidx).Scanned = False
        Next
        For idx = 0 To 201
            'Call init slide function to sort it all out!
            initSlide(idx)
        Next
        ' -1 lies outside the 0 to 201 slide range, so after a reset neither field names a slide.
        FromSlide = -1
        ToSlide = -1
        CassettesFitted = 0
        NotFromSoak = True

    End Sub

    'Utility functions
    Function toLogic(ByRef logic As Boolean) As Integer
        If logic = True Then
            toLogic = 1
        Else
            toLogic = 0

        End If

    End Function

    Function toBool(ByRef logic As Integer) As Boolean
        ' Only exactly 1 gives True. For example, 2 or -1 give False, so toLogic(toBool(2))
        ' returns 0.
        If logic = 1 Then
            toBool = True
        Else
            toBool = False
        End If
    End Function


End Module

' Shows or hides each known toolbar tool according to a numbered permission lookup, so the main
' form's toolbars offer only the functions that lookup allows. HideItemToolbar walks the toolbar
' manager's tool collection once. For each tool it picks a permission number from the tool's key
' and copies the R member of getPermitFuncHide for that number into the tool's visibility. Tools
' whose keys have no case keep whatever visibility they already had. Only tools already present in
' tbManager when this runs are visited, so it must run after the tools are created.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.Ulti

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calling this again, for example after permissions change, overwrites each matched tool's
    ''' visibility rather than combining it with the old value. A tool hidden earlier becomes
    ''' visible again if its lookup now allows it.
    ''' </summary>
    Private Sub HideItemToolbar()
        ' Indexes from 0 to Count - 1. With an empty tool collection the body never runs and
        ' nothing changes. The loop only changes properties and does not add or remove tools, so
        ' the index stays valid.
        For num As Integer = 0 To tbManager.Tools.Count - 1
            ' Keys are matched as whole strings, with the spellings used here as they stand,
            ' including both "btn" and "bnt" prefixes. A tool whose key differs in any character
            ' falls through with no case and is left unchanged.
            Select Case tbManager.Tools(num).Key
                Case "btnTKHT"
                    ' Setting SharedProps rather than instance properties applies the visibility
                    ' to every instance of the tool, for example the same tool placed on both a
                    ' toolbar and a menu.
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(124).R
                Case "btnPosition"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(143).R
                Case "nguoilienhe"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(144).R
                Case "loainguoilienhe"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(145).R
                Case "bntConfigEmail"
                    ' This case and the next two both read permission 111, so the three mail tools
                    ' are always shown or hidden together.
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(111).R
                Case "bntSendMail"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(111).R
                Case "bntListSendMail"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(111).R
                Case "bntSMS"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(106).R
                Case "btnClosebook"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(48).R
                Case "btnKetso"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(50).R
                Case "btnEven"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(53).R
                Case "btnSLDP"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(45).R
                Case "btnPHDL"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(46).R
                Case "btnKH_NCC"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(11).R
                Case "btnHH"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(10).R
                Case "btnPTNK"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(16).R
                Case "btnPTXK"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(17).R
                Case "btnQG"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(13).R
                Case "btnTT"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(14).R
                Case "btnQH"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(15).R
                Case "btnNKH_NCC"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(26).R
                Case "btnNV"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(27).R
                Case "btnKH"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(12).R
                Case "btnTKNH"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(23).R
                Case "btnNH"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(8).R
                Case "btnNhomhang"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(9).R
                Case "btnPTCK"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(21).R
                Case "btnPTTK"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(22).R
                Case "btnKHTT"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(24).R
                Case "btnDVTT"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(25).R
                Case "btnDSPCK"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(40).R
                Case "btnDSKKK"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(41).R
                Case "btnDSPNK"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(65).R
                Case "btnDSPXK"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(66).R
                Case "btnDSPNM"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(36).R
                Case "btnDSPC"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(38).R
                Case "btnDSPDHN"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(35).R
                Case "btnDSPXTH"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(37).R
                Case "btnDSPXHB"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(30).R
                Case "btnDSPT"
                    ' btnDSPT here and btnDSPTT below both read 32, so their visibility is tied.
                    ' Separating them requires giving one case its own number.
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(32).R
                Case "btnDSPBG"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(28).R
                Case "btnDSPDHX"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(29).R
                Case "btnDSPNHT"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(31).R
                Case "btnDSPCT"
                    ' btnDSPCT reuses 38, the same number as btnDSPC, so these two tools appear
                    ' and disappear as a pair.
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(38).R
                Case "btnDSPTT"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(32).R
                Case "btnDSNV"
                    ' btnDSNV reuses 27, the same number as btnNV, so both tools follow one
                    ' permission.
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(27).R
                Case "btnBCC"
                    ' The cases from here to the end use numbers 63, 64, 54, 56, 55, 67, 57, 58
                    ' and 59, none of which appears in another case. Each of these decides one
                    ' tool on its own.
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(63).R
                Case "btnBTL"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(64).R
                Case "btnBCKH"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(54).R
                Case "btnBCMH"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(56).R
                Case "btnBCBH"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(55).R
                Case "btnBCNVKD"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(67).R
                Case "btnBCCC"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(57).R
                Case "btnBCTC"
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(58).R
                Case "btnBCTH"
                    ' This is the last case. A tool added to the toolbar without a matching case
                    ' here is never shown or hidden by this method.
                    tbManager.Tools(num).SharedProps.Visible = getPermitFuncHide(59).R
            End Select
        Next num
    End Sub
End Class

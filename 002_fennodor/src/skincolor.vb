Option Strict Off
Option Explicit On
''' <summary>
''' Turns integers into single characters through a long ordered Select Case, supplies small
''' arithmetic and text helpers, and reads and writes registry values built from the current date.
''' cGreenColorMenu writes to CurrentUser and cColorToolMenu to LocalMachine; each stores, after
''' SkinColorToLeft, today's short date text and the date frmjeanie.cWinPanelTopPos days later.
''' cSetVisalMenu runs the first and tries the second only when the first reports a code above a
''' threshold. cSetToPosWin likewise stores two transformed texts in one hive chosen by frmOptionDat
''' checks, and cGetRivLoc and cGetRivCu read single values back. Most members depend on
''' frmOptionDat helpers and shared frmjeanie fields, which must be set before these run.
''' </summary>
Module SkinColor
    ''' <summary>
    ''' Searches 121 run-time groups and then 135 constant groups, three numbers each, and returns
    ''' the character paired with the first group that holds nNum. Select Case tests groups from top
    ''' to bottom, so a number present in two groups yields the earlier group's character. Inserting
    ''' a group above another can therefore change which one wins. With no Case Else, an nNum found
    ''' in no group returns the Char default, which is Chr(0).
    ''' </summary>
    Public Function cSkinColorSettings(ByVal nNum As Integer) As Char
        Select Case nNum
            ' Each Case value is computed only when its group is tested: ResStr fetches text for
            ' the key, SkinColorToBottom converts it, and CInt turns the result into a number.
            ' Text that is not numeric raises InvalidCastException, and this function has no
            ' handler, so the exception reaches the caller. Nothing is cached, so a number matched
            ' near the end of the list repeats every lookup above it on each call.
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN1"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN2"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN3")))
                ' The result comes from Chr of another looked-up value, converted implicitly under
                ' Option Strict Off. Chr raises ArgumentException outside -32768 to 65535, and
                ' maps 128 to 255 through the current ANSI code page, so the same resource text
                ' can yield different characters on machines with different code pages.
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN4")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN5"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN6"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN7")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN8")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN9"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN10"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN11")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN12")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN13"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN14"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN15")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN16")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN17"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN18"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN19")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN20")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN21"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN22"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN23")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN24")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN25"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN26"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN27")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN28")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN29"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN30"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN31")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN32")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN33"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN34"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN35")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN36")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN37"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN38"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN39")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN40")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN41"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN42"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN43")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN44")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN45"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN46"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN47")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN48")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN49"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN50"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN51")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN52")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN53"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN54"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN55")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN56")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN57"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN58"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN59")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN60")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN61"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN62"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN63")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN64")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN65"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN66"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN67")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN68")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN69"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN70"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN71")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN72")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN73"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN74"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN75")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN76")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN77"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN78"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN79")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN80")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN81"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN82"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN83")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN84")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN85"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN86"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN87")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN88")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN89"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN90"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN91")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN92")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN93"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN94"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN95")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN96")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN97"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN98"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN99")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN100")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN101"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN102"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN103")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN104")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN105"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN106"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN107")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN108")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN109"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN110"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN111")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN112")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN113"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN114"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN115")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN116")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN117"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN118"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN119")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN120")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN121"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN122"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN123")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN124")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN125"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN126"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN127")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN128")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN129"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN130"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN131")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN132")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN133"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN134"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN135")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN136")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN137"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN138"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN139")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN140")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN141"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN142"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN143")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN144")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN145"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN146"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN147")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN148")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN149"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN150"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN151")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN152")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN153"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN154"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN155")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN156")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN157"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN158"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN159")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN160")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN161"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN162"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN163")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN164")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN165"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN166"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN167")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN168")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN169"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN170"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN171")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN172")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN173"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN174"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN175")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN176")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN177"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN178"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN179")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN180")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN181"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN182"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN183")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN184")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN185"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN186"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN187")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN188")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN189"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN190"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN191")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN192")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN193"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN194"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN195")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN196")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN197"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN198"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN199")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN200")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN201"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN202"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN203")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN204")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN205"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN206"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN207")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN208")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN209"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN210"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN211")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN212")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN213"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN214"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN215")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN216")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN217"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN218"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN219")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN220")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN221"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN222"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN223")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN224")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN225"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN226"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN227")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN228")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN229"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN230"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN231")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN232")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN233"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN234"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN235")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN236")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN237"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN238"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN239")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN240")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN241"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN242"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN243")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN244")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN245"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN246"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN247")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN248")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN249"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN250"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN251")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN252")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN253"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN254"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN255")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN256")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN257"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN258"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN259")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN260")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN261"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN262"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN263")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN264")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN265"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN266"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN267")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN268")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN269"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN270"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN271")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN272")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN273"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN274"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN275")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN276")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN277"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN278"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN279")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN280")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN281"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN282"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN283")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN284")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN285"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN286"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN287")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN288")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN289"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN290"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN291")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN292")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN293"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN294"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN295")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN296")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN297"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN298"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN299")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN300")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN301"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN302"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN303")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN304")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN305"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN306"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN307")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN308")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN309"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN310"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN311")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN312")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN313"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN314"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN315")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN316")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN317"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN318"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN319")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN320")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN321"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN322"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN323")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN324")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN325"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN326"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN327")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN328")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN329"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN330"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN331")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN332")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN333"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN334"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN335")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN336")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN337"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN338"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN339")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN340")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN341"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN342"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN343")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN344")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN345"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN346"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN347")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN348")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN349"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN350"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN351")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN352")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN353"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN354"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN355")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN356")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN357"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN358"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN359")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN360")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN361"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN362"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN363")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN364")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN365"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN366"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN367")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN368")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN369"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN370"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN371")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN372")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN373"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN374"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN375")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN376")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN377"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN378"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN379")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN380")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN381"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN382"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN383")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN384")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN385"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN386"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN387")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN388")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN389"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN390"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN391")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN392")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN393"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN394"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN395")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN396")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN397"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN398"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN399")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN400")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN401"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c402"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN403")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN404")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN405"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c406"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN407")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN408")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN409"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c410"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN411")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN412")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN413"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c414"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN415")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN416")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN417"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c418"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN419")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN420")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN421"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c422"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN423")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN424")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN425"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c426"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN427")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN428")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN429"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c430"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN431")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN432")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN433"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c434"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN435")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN436")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN437"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c438"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN439")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN440")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN441"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c442"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN443")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN444")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN445"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c446"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN447")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN448")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN449"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c450"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN451")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN452")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN453"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c454"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN455")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN456")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN457"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c458"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN459")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN460")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN461"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c462"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN463")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN464")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN465"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c466"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN467")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN468")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN469"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c470"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN471")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN472")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN473"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c474"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN475")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN476")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN477"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c478"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN479")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN480")))
            Case CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN481"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("c482"))), _
                CInt(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN483")))
                cSkinColorSettings = Chr(frmOptionDat.SkinColorToBottom(frmOptionDat.ResStr("cN484")))
            ' The groups from here on are plain constants, and each sum is a fixed number: this
            ' group matches 989, 568 and 329 and returns "y". The constant groups return
            ' consecutive codes, one per group, from 121 ("y") through 255. Any new constant
            ' should be checked against every earlier group and against the run-time values above,
            ' because an overlap hands the number to the earlier group without any error.
            Case 599 + 350 + 40, 380 + 150 + 38, 180 + 100 + 49
                cSkinColorSettings = "y"
            Case 459 + 200 + 100, 43 + 140 + 68, 400 + 200 + 177
                cSkinColorSettings = "z"
            Case 359 + 300 + 84, 930, 641
                cSkinColorSettings = "{"
            Case 19 + 1, 266 + 50 + 20, 80 + 50 + 17
                cSkinColorSettings = "|"
            Case 10 + 300 + 225, 209 + 100 + 56, 222 + 300 + 215
                cSkinColorSettings = "}"
            Case 1 + 1 + 40, 219 + 100 + 68, 300 + 300 + 115
                cSkinColorSettings = "~"
            Case 53 + 200 + 100, 701, 186 + 309 + 180
                ' Code 127 is a control character, so it is written with Chr rather than as a
                ' literal. From here each group returns one code higher than the group above it.
                cSkinColorSettings = Chr(127)
            Case 959, 424, 513
                ' From 128 upward Chr converts through the current ANSI code page. nNum 959, 424
                ' or 513 therefore yields whatever Char that code page assigns to 128, which can
                ' differ between machines.
                cSkinColorSettings = Chr(128)
            Case 378 + 300 + 29, 66 + 100 + 100, 101 + 200 + 133
                cSkinColorSettings = Chr(129)
            Case 8 + 376 + 100, 500 + 300 + 27, 143 + 1 + 197
                cSkinColorSettings = Chr(130)
            Case 98 + 100 + 0, 636 + 300 + 0, 0 + 434 + 459
                cSkinColorSettings = Chr(131)
            Case 212 + 500 + 0, 211 + 106 + 0, 31 + 75 + 0
                cSkinColorSettings = Chr(132)
            Case 832, 75, 695 + 230 + 0
                cSkinColorSettings = Chr(133)
            Case 246 + 222 + 450, 954, 426 + 3 + 341
                cSkinColorSettings = Chr(134)
            Case 457, 25 + 56 + 0, 230
                cSkinColorSettings = Chr(135)
            Case 61, 255, 494
                cSkinColorSettings = Chr(136)
            Case 725, 212, 146 + 584 + 1
                cSkinColorSettings = Chr(137)
            Case 814, 72 + 87 + 0, 842
                cSkinColorSettings = Chr(138)
            Case 859, 256, 54
                cSkinColorSettings = Chr(139)
            Case 36 + 300 + 16, 3 + 899 + 95, 117 + 55 + 18
                cSkinColorSettings = Chr(140)
            Case 355 + 400 + 0, 900 + 72 + 0, 57 + 88 + 443
                cSkinColorSettings = Chr(141)
            Case 906 + 2 + 38, 792, 129
                cSkinColorSettings = Chr(142)
            Case 1 + 36 + 0, 400 + 98 + 0, 113 + 260 + 210
                cSkinColorSettings = Chr(143)
            Case 122 + 522 + 65, 210, 97 + 146 + 36
                cSkinColorSettings = Chr(144)
            Case 51, 943, 699
                cSkinColorSettings = Chr(145)
            Case 2 + 302 + 0, 39 + 918 + 0, 132 + 358 + 0
                cSkinColorSettings = Chr(146)
            Case 760 + 231 + 0, 61 + 231 + 0, 221 + 502 + 1
                cSkinColorSettings = Chr(147)
            Case 79 + 92 + 102, 102 + 327 + 169, 377 + 177 + 187
                cSkinColorSettings = Chr(148)
            Case 38 + 120 + 167, 39 + 44 + 145, 615
                cSkinColorSettings = Chr(149)
            Case 973, 328 + 83 + 0, 192
                cSkinColorSettings = Chr(150)
            Case 765, 100 + 268 + 0, 184 + 78 + 0
                cSkinColorSettings = Chr(151)
            Case 57 + 52 + 0, 641 + 92 + 0, 56 + 688 + 0
                cSkinColorSettings = Chr(152)
            Case 12 + 370 + 0, 2 + 386 + 0, 464 + 505 + 0
                cSkinColorSettings = Chr(153)
            Case 603 + 266 + 0, 4 + 4 + 0, 137 + 136 + 208
                cSkinColorSettings = Chr(154)
            Case 482 + 229 + 0, 18 + 411 + 0, 102 + 655 + 1
                cSkinColorSettings = Chr(155)
            ' 3 + 0 + 0 is 3, so small inputs also reach the constant part. nNum 3 returns
            ' Chr(156), unless a run-time group above already produced 3, in which case that
            ' earlier group wins.
            Case 3 + 0 + 0, 1 + 390 + 0, 2 + 0 + 335
                cSkinColorSettings = Chr(156)
            Case 4 + 204 + 0, 124 + 535 + 0, 415 + 259 + 0
                cSkinColorSettings = Chr(157)
            Case 323 + 4 + 0, 747 + 194 + 0, 49 + 265 + 0
                cSkinColorSettings = Chr(158)
            Case 11 + 97 + 0, 347 + 453 + 0, 3 + 668 + 0
                cSkinColorSettings = Chr(159)
            Case 70 + 18 + 0, 90 + 313 + 0, 32 + 3 + 0
                cSkinColorSettings = Chr(160)
            Case 298 + 500 + 26, 776 + 3 + 0, 506 + 219 + 1
                cSkinColorSettings = Chr(161)
            Case 106 + 241 + 0, 682, 36 + 2 + 0
                cSkinColorSettings = Chr(162)
            Case 79 + 190 + 2, 31 + 590 + 1, 130
                cSkinColorSettings = Chr(163)
            Case 1 + 133 + 0, 106 + 200 + 0, 434 + 215 + 0
                cSkinColorSettings = Chr(164)
            Case 315 + 270 + 0, 393 + 538 + 0, 842 + 1 + 0
                cSkinColorSettings = Chr(165)
            Case 56 + 492 + 0, 6 + 294 + 0, 7 + 554 + 0
                cSkinColorSettings = Chr(166)
            Case 580, 220, 980
                cSkinColorSettings = Chr(167)
            Case 78 + 83 + 0, 150 + 226 + 0, 214
                cSkinColorSettings = Chr(168)
            Case 34 + 119 + 0, 207 + 271 + 0, 831
                cSkinColorSettings = Chr(169)
            Case 145 + 145 + 0, 346 + 231 + 0, 34 + 42 + 0
                cSkinColorSettings = Chr(170)
            Case 338 + 612 + 0, 18 + 610 + 0, 367 + 451 + 0
                cSkinColorSettings = Chr(171)
            Case 360 + 151 + 0, 1 + 16 + 0, 70 + 73 + 0
                cSkinColorSettings = Chr(172)
            Case 155 + 376 + 0, 414 + 220 + 0, 1 + 112 + 0
                cSkinColorSettings = Chr(173)
            Case 338 + 100 + 0, 666 + 160 + 0, 510 + 19 + 0
                cSkinColorSettings = Chr(174)
            Case 16 + 237 + 0, 140 + 774 + 0, 381 + 416 + 0
                cSkinColorSettings = Chr(175)
            Case 700 + 261 + 0, 500 + 184 + 0, 73 + 578 + 0
                cSkinColorSettings = Chr(176)
            Case 2 + 66 + 0, 92 + 79 + 0, 124 + 823 + 0
                cSkinColorSettings = Chr(177)
            Case 892, 208 + 257 + 208, 466
                cSkinColorSettings = Chr(178)
            Case 323 + 74 + 0, 778 + 196 + 0, 215 + 635 + 0
                cSkinColorSettings = Chr(179)
            Case 60 + 33 + 0, 615 + 33 + 0, 105 + 208 + 0
                cSkinColorSettings = Chr(180)
            Case 51 + 153 + 0, 169 + 231 + 0, 203 + 402 + 0
                cSkinColorSettings = Chr(181)
            Case 290 + 175 + 0, 15 + 65 + 0, 3 + 92 + 0
                cSkinColorSettings = Chr(182)
            Case 417 + 100 + 0, 80 + 416 + 0, 39 + 43 + 0
                cSkinColorSettings = Chr(183)
            Case 67 + 217 + 0, 240 + 99 + 0, 12 + 201 + 0
                cSkinColorSettings = Chr(184)
            Case 210 + 416 + 0, 440 + 329 + 0, 1 + 143 + 0
                cSkinColorSettings = Chr(185)
            Case 10 + 0 + 0, 92 + 165 + 0, 560 + 104 + 0
                cSkinColorSettings = Chr(186)
            ' 1 + 0 + 0 is 1, so nNum 1 returns Chr(187) under the same proviso. 637 and 514
            ' return the same Char.
            Case 207 + 430 + 0, 1 + 0 + 0, 442 + 72 + 0
                cSkinColorSettings = Chr(187)
            Case 3 + 275 + 0, 727, 715 + 32 + 0
                cSkinColorSettings = Chr(188)
            Case 591 + 255 + 0, 236 + 255 + 0, 300 + 262 + 0
                cSkinColorSettings = Chr(189)
            Case 212 + 744 + 0, 517 + 121 + 0, 205 + 319 + 0
                cSkinColorSettings = Chr(190)
            Case 1 + 549 + 0, 420 + 260 + 0, 35 + 781 + 0
                cSkinColorSettings = Chr(191)
            Case 20 + 74 + 0, 23, 331 + 247 + 0
                cSkinColorSettings = Chr(192)
            Case 801 + 71 + 0, 4, 61 + 49 + 0
                cSkinColorSettings = Chr(193)
            Case 12 + 560 + 0, 373 + 379 + 0, 1 + 394 + 0
                cSkinColorSettings = Chr(194)
            Case 411 + 96 + 0, 22 + 401 + 0, 37 + 549 + 0
                cSkinColorSettings = Chr(195)
            Case 614 + 16 + 0, 20 + 43 + 0, 293
                cSkinColorSettings = Chr(196)
            Case 10 + 800 + 0, 2 + 9 + 0, 42 + 185 + 0
                cSkinColorSettings = Chr(197)
            Case 139 + 503 + 0, 235 + 219 + 0, 31 + 543 + 0
                cSkinColorSettings = Chr(198)
            Case 99 + 800 + 0, 101 + 597 + 0, 299 + 106 + 0
                cSkinColorSettings = Chr(199)
            Case 1 + 366 + 0, 24 + 969 + 0, 100 + 293 + 0
                cSkinColorSettings = Chr(200)
            Case 9 + 6 + 0, 114 + 740 + 0, 256 + 298 + 0
                cSkinColorSettings = Chr(201)
            Case 964 + 23 + 0, 50 + 55 + 0, 32 + 932 + 0
                cSkinColorSettings = Chr(202)
            Case 25 + 446 + 0, 160 + 437 + 0, 1 + 118 + 0
                cSkinColorSettings = Chr(203)
            Case 16 + 61 + 0, 376 + 243 + 0, 564
                cSkinColorSettings = Chr(204)
            Case 0 + 92 + 0, 318 + 0 + 0, 229 + 25 + 0
                cSkinColorSettings = Chr(205)
            Case 195 + 46 + 0, 389 + 39 + 0, 264 + 4 + 0
                cSkinColorSettings = Chr(206)
            Case 46 + 131 + 0, 81 + 309 + 0, 21 + 134 + 0
                cSkinColorSettings = Chr(207)
            Case 394 + 80 + 0, 608 + 315 + 0, 272 + 657 + 0
                cSkinColorSettings = Chr(208)
            Case 339 + 114 + 0, 311 + 90 + 0, 36 + 427 + 0
                cSkinColorSettings = Chr(209)
            Case 22 + 759 + 0, 5 + 192 + 0, 355 + 29 + 0
                cSkinColorSettings = Chr(210)
            Case 432 + 325 + 0, 25, 133
                cSkinColorSettings = Chr(211)
            Case 37 + 526 + 0, 891, 937
                cSkinColorSettings = Chr(212)
            Case 523, 447 + 220 + 0, 470
                cSkinColorSettings = Chr(213)
            Case 165 + 61 + 0, 475, 21
                cSkinColorSettings = Chr(214)
            Case 334 + 537 + 0, 12, 52
                cSkinColorSettings = Chr(215)
            Case 515, 193, 361
                cSkinColorSettings = Chr(216)
            Case 555, 567, 383
                cSkinColorSettings = Chr(217)
            Case 873, 169, 379
                cSkinColorSettings = Chr(218)
            Case 121, 590, 122
                cSkinColorSettings = Chr(219)
            Case 784, 815, 694
                cSkinColorSettings = Chr(220)
            Case 661, 399, 417
                cSkinColorSettings = Chr(221)
            Case 59, 986, 261
                cSkinColorSettings = Chr(222)
            Case 940, 896, 455 + 206 + 265
                cSkinColorSettings = Chr(223)
            Case 315, 371, 479 + 267 + 102
                cSkinColorSettings = Chr(224)
            Case 47, 128 + 299 + 189, 450
                cSkinColorSettings = Chr(225)
            Case 620, 14, 650
                cSkinColorSettings = Chr(226)
            Case 880, 852, 439
                cSkinColorSettings = Chr(227)
            Case 631, 495, 264
                cSkinColorSettings = Chr(228)
            Case 30 + 324 + 23, 19 + 93 + 13, 78 + 722 + 127
                cSkinColorSettings = Chr(229)
            Case 818 + 5 + 0, 560, 18 + 131 + 36
                cSkinColorSettings = Chr(230)
            Case 221 + 156 + 37, 327 + 164 + 353, 9 + 214 + 15
                cSkinColorSettings = Chr(231)
            Case 736, 2 + 416 + 116, 185 + 237 + 121
                cSkinColorSettings = Chr(232)
            Case 67 + 695 + 0, 74 + 76 + 0, 822
                cSkinColorSettings = Chr(233)
            Case 30 + 602 + 0, 31 + 279 + 0, 56 + 739 + 0
                cSkinColorSettings = Chr(234)
            Case 200 + 683 + 0, 668 + 78 + 0, 169 + 243 + 0
                cSkinColorSettings = Chr(235)
            Case 40 + 723 + 0, 178 + 468 + 0, 2 + 520 + 0
                cSkinColorSettings = Chr(236)
            Case 287 + 62 + 0, 205 + 419 + 0, 25 + 151 + 0
                cSkinColorSettings = Chr(237)
            Case 17 + 867 + 0, 4 + 847 + 0, 3 + 620 + 0
                cSkinColorSettings = Chr(238)
            Case 39 + 103 + 0, 502 + 63 + 0, 325 + 591 + 0
                cSkinColorSettings = Chr(239)
            Case 200 + 180 + 0, 395 + 516 + 0, 3 + 95 + 0
                cSkinColorSettings = Chr(240)
            Case 149 + 457 + 0, 157, 4 + 195 + 0
                cSkinColorSettings = Chr(241)
            Case 519, 338, 186
                cSkinColorSettings = Chr(242)
            Case 79 + 157 + 0, 199 + 281 + 0, 258 + 282 + 0
                cSkinColorSettings = Chr(243)
            Case 49 + 66 + 0, 325 + 221 + 0, 24 + 49 + 0
                cSkinColorSettings = Chr(244)
            Case 215 + 425 + 0, 78 + 238 + 0, 20 + 212 + 0
                cSkinColorSettings = Chr(245)
            Case 6 + 551 + 0, 265 + 97 + 0, 903
                cSkinColorSettings = Chr(246)
            Case 39 + 514 + 0, 24 + 29 + 0, 312 + 639 + 0
                cSkinColorSettings = Chr(247)
            Case 33 + 392 + 0, 269 + 300 + 0, 244 + 162 + 0
                cSkinColorSettings = Chr(248)
            Case 504 + 90 + 0, 502 + 100 + 0, 56 + 388 + 0
                cSkinColorSettings = Chr(249)
            Case 417 + 216 + 0, 179 + 424 + 0, 51 + 216 + 0
                cSkinColorSettings = Chr(250)
            Case 2 + 354 + 0, 46 + 137 + 0, 64 + 143 + 0
                cSkinColorSettings = Chr(251)
            Case 197 + 3 + 0, 714 + 224 + 0, 338 + 13 + 0
                cSkinColorSettings = Chr(252)
            Case 249 + 58 + 0, 0 + 323 + 0, 979
                cSkinColorSettings = Chr(253)
            Case 182 + 705 + 0, 675 + 301 + 0, 121 + 783 + 0
                cSkinColorSettings = Chr(254)
            Case 423 + 109 + 0, 181 + 615 + 0, 61 + 42 + 0
                ' Last group: 423 + 109 is 532, 181 + 615 is 796 and 61 + 42 is 103, so those
                ' three give Chr(255). Any nNum that reaches past this line unmatched leaves the
                ' Select with the Char default.
                cSkinColorSettings = Chr(255)
        End Select
    End Function
    ''' <summary>
    ''' Returns the code of the first character of cS through Asc, and later characters are ignored,
    ''' so "AB" gives 65. An empty or Nothing cS raises ArgumentException to the caller. For
    ''' non-ASCII characters Asc uses the current ANSI code page, the inverse of the Chr mapping in
    ''' cSkinColorSettings.
    ''' </summary>
    Public Function cColorSkin(ByVal cS As String) As Integer
        Dim cC As Integer
        cC = Asc(cS)
        cColorSkin = cC
    End Function
    ''' <summary>
    ''' This is a plain product. With VB's default integer overflow checking, 50000 * 50000 raises
    ''' OverflowException instead of wrapping to a negative number.
    ''' </summary>
    Public Function cColorWinToSkin(ByVal cI As Integer, ByVal cF As Integer) As Integer
        Dim cVar As Integer
        cVar = cI * cF
        cColorWinToSkin = cVar
    End Function
    ''' <summary>
    ''' The / operator divides as Double, and the assignment to an Integer rounds half to even under
    ''' Option Strict Off. 7 / 2 = 3.5 becomes 4, while 5 / 2 = 2.5 becomes 2. A zero cF gives an
    ''' infinite or NaN Double, which fails the conversion with OverflowException. The \ operator
    ''' would truncate instead.
    ''' </summary>
    Public Function cWinToSkin(ByVal cI As Integer, ByVal cF As Integer) As Integer
        Dim cVar As Integer
        cVar = cI / cF
        cWinToSkin = cVar
    End Function
    ''' <summary>
    ''' Subtraction is overflow-checked, so -2147483648 minus 1 raises OverflowException.
    ''' </summary>
    Public Function cSkinToWin(ByVal cH As Integer, ByVal cJ As Integer) As Integer
        Dim cVar As Integer
        cVar = cH - cJ
        cSkinToWin = cVar
    End Function
    ''' <summary>
    ''' &amp; turns cM into its decimal text before joining. ("W", 12) gives "W12" and ("W", -12)
    ''' gives "W-12", and a Nothing cK counts as empty text.
    ''' </summary>
    Public Function cWinBarColor(ByVal cK As String, ByVal cM As Integer) As String
        Dim cVarS As String
        cVarS = cK & cM
        cWinBarColor = cVarS
    End Function
    ''' <summary>
    ''' Addition is overflow-checked, so 2147483647 plus 1 raises OverflowException rather than
    ''' wrapping.
    ''' </summary>
    Public Function cStatusSkin(ByVal cI_1 As Integer, ByVal cI_2 As Integer) As Integer
        Dim cVar As Integer
        cVar = cI_1 + cI_2
        cStatusSkin = cVar
    End Function
    ''' <summary>
    ''' + binds tighter than &amp;, so this reads as (cc1 + cc2) &amp; cc3. Both cc1 and cc2 are
    ''' declared String, so + joins them as text even when they hold digits: ("1", "2", 3) gives
    ''' "123".
    ''' </summary>
    Public Function cMenuBarSkin(ByVal cc1 As String, ByVal cc2 As String, ByVal cc3 As Integer) As String
        Dim cVaS As String
        cVaS = cc1 + cc2 & cc3
        cMenuBarSkin = cVaS
    End Function
    ''' <summary>
    ''' Indexing a String returns the Char at a zero-based position, widened to String, so ("abc",
    ''' 1) gives "b". An index below 0, or at or past the length, raises IndexOutOfRangeException,
    ''' and this function does not catch it.
    ''' </summary>
    Public Function cSkinToolBar(ByVal cc1 As String, ByVal ca2 As Integer) As String
        Dim cVarStr As String
        cVarStr = cc1(ca2)
        cSkinToolBar = cVarStr
    End Function
    ''' <summary>
    ''' Appends the Char at zero-based position ca3 of ca2 to ca1, so ("x", "abc", 2) gives "xc".
    ''' Any failure, such as an index out of range, shows the XpMsgInfo box and calls
    ''' Application.Exit. That call asks the message loops to close and then returns, so this
    ''' function still returns, with Nothing, and the caller keeps running until the loops end.
    ''' </summary>
    Public Function cBottomColor(ByVal ca1 As String, ByVal ca2 As String, ByVal ca3 As Integer) As String
        On Error GoTo M3
        cBottomColor = ca1 + ca2(ca3)
        Exit Function
M3:
        frmOptionDat.XpMsgInfo("Windows Fotal Error", "Code 1002")
        Application.Exit()
    End Function
    ''' <summary>
    ''' Under Option Strict Off, String + Integer is numeric addition, not joining: ca1 is converted
    ''' to a number, so ("5", 3) gives 8, returned as "8". Text that is not a number raises
    ''' InvalidCastException and takes the M3 path, which shows the message and calls
    ''' Application.Exit.
    ''' </summary>
    Public Function cPanelLeft(ByVal ca1 As String, ByVal ci As Integer) As String
        On Error GoTo M3
        cPanelLeft = ca1 + ci
        Exit Function
M3:
        frmOptionDat.XpMsgInfo("Windows Fotal Error", "Code 1002")
        Application.Exit()
    End Function
    ''' <summary>
    ''' ca1 is converted to a number before multiplying, so ("4", 3) gives 12, returned as "12".
    ''' Non-numeric text goes to M3.
    ''' </summary>
    Public Function cRightPanel(ByVal ca1 As String, ByVal ci As Integer) As String
        On Error GoTo M3
        cRightPanel = ca1 * ci
        Exit Function
M3:
        frmOptionDat.XpMsgInfo("Windows Fotal Error", "Code 1002")
        Application.Exit()
    End Function
    ''' <summary>
    ''' The division is done as Double, so ("9", 2) gives 4.5, returned as text in the current
    ''' culture's number format. A zero ci raises nothing here: the result is infinity or NaN, and
    ''' its text form is returned. Non-numeric ca1 still goes to M3.
    ''' </summary>
    Public Function cPanelBottom(ByVal ca1 As String, ByVal ci As Integer) As String
        On Error GoTo M3
        cPanelBottom = ca1 / ci
        Exit Function
M3:
        frmOptionDat.XpMsgInfo("Windows Fotal Error", "Code 1002")
        Application.Exit()
    End Function
    ''' <summary>
    ''' ca1 is converted to a number before Chr, so "65" gives "A". Text that is not numeric, or a
    ''' code outside Chr's range, goes to M3.
    ''' </summary>
    Public Function cPanelTop(ByVal ca1 As String) As String
        On Error GoTo M3
        cPanelTop = Chr(ca1)
        Exit Function
M3:
        frmOptionDat.XpMsgInfo("Windows Fotal Error", "Code 1002")
        Application.Exit()
    End Function
    ''' <summary>
    ''' &amp; treats Nothing as empty text, so ("a", Nothing) gives "a" rather than an error.
    ''' </summary>
    Public Function cPanelCenter(ByVal ca1 As String, ByVal ca2 As String) As String
        On Error GoTo M3
        cPanelCenter = ca1 & ca2
        Exit Function
M3:
        frmOptionDat.XpMsgInfo("Windows Fotal Error", "Code 1002")
        Application.Exit()
    End Function
    ''' <summary>
    ''' Returns today's date, without time, in the current culture's short date format, so the same
    ''' day reads differently under different regional settings. cGreenColorMenu and cColorToolMenu
    ''' store this text and hand it to cScrollbarColor, which parses it back with CDate under the
    ''' same culture. If formatting throws, the Catch returns the text cStrGo gives for a fixed
    ''' argument instead.
    ''' </summary>
    Public Function cMenuItemColor() As String
        Dim ctD As Date
        Dim csM As String
        Try
            ctD = System.DateTime.Today
            csM = Today.ToShortDateString().ToString()
            cMenuItemColor = csM
        Catch ervc As Exception
            csM = frmOptionDat.cStrGo("TpVUtXfJKhY=")
            cMenuItemColor = csM
        End Try
    End Function
    ''' <summary>
    ''' Returns the current month, 1 to 12, from the local clock. 0 comes back only from the Catch,
    ''' so 0 doubles as the failure value.
    ''' </summary>
    Public Function CMenuItemGreenColor() As Integer
        Dim ctD As Date
        Dim ctM As Integer
        ctM = 0
        Try
            ctD = System.DateTime.Today
            ctM = Today.Month
            CMenuItemGreenColor = ctM
        Catch cerr_mc As Exception
            ctM = 0
            CMenuItemGreenColor = ctM
        End Try
    End Function
    ''' <summary>
    ''' Parses cIt with CDate in the current culture, adds cIx whole days, and returns the result as
    ''' short date text; a negative cIx moves the date back. Text that does not parse, or a sum
    ''' outside the range DateTime allows, makes the Catch return empty text. cGreenColorMenu and
    ''' cColorToolMenu pass whatever comes back, empty text included, straight to SkinColorToLeft.
    ''' </summary>
    Public Function cScrollbarColor(ByVal cIt As String, ByVal cIx As Integer) As String
        Dim ctA As String = ""
        Dim dayTimeSpan As TimeSpan
        Dim dayInterval As Date, dayUntil As Date
        Try
            dayUntil = CDate(cIt)
            ' The constructor takes days, hours, minutes and seconds, and only the day part is
            ' set. The date therefore shifts by exactly cIx days and keeps its time of day, which
            ' is midnight when cIt carries no time.
            dayTimeSpan = New TimeSpan(cIx, 0, 0, 0)
            dayInterval = dayUntil.Add(dayTimeSpan)
            ' Formatting back to short date text gives the result the same shape as
            ' cMenuItemColor's output, so both stored values share one format.
            ctA = dayInterval.ToShortDateString().ToString()
        Catch err As Exception
            ctA = ""
        End Try
        cScrollbarColor = ctA
    End Function
    ''' <summary>
    ''' Returns the whole-day count from today to the date in cCol, positive when cCol is later: a
    ''' date ten days ahead gives 10 and yesterday gives -1. As a side effect, the same count is
    ''' written as trimmed text to frmjeanie.cWinTopPos. If cCol does not parse, the method returns
    ''' 0 and leaves cWinTopPos unchanged, so a date of today and an unparsable date return the same
    ''' value.
    ''' </summary>
    Public Function cToolBarSkinColor(ByVal cCol As String) As Integer
        Dim cToolBarCol As Integer = 0
        Dim ctD As Date
        Dim ctD2 As Date
        Try
            ctD = System.DateTime.Today
            ctD2 = CDate(cCol)
            Dim cToolBarColStr As String
            ' DateDiff with DateInterval.Day measures from ctD to ctD2, so the sign shows which
            ' date is later. Today carries no time of day. The count is kept as text because that
            ' same text is stored in cWinTopPos below.
            cToolBarColStr = DateDiff(DateInterval.Day, ctD, ctD2).ToString
            cToolBarCol = CInt(cToolBarColStr)
            frmjeanie.cWinTopPos = Trim(cToolBarColStr)
        Catch errtb As Exception
            cToolBarCol = 0
        End Try
        cToolBarSkinColor = cToolBarCol
    End Function
    ''' <summary>
    ''' Runs the CurrentUser write in cGreenColorMenu first and, only when its code exceeds the
    ''' threshold, the LocalMachine write in cColorToolMenu. The threshold is the integer parsed
    ''' from what cStrGo returns for a fixed argument. Both writers return 10 on success and 1901 to
    ''' 1906 or 2901 to 2906 on failure, so whether 10 passes depends on that parsed value. When
    ''' both codes exceed it, the second code goes to cErrorWin and the method returns False.
    ''' </summary>
    Public Function cSetVisalMenu() As Boolean
        Dim cVisalMenu As Integer
        cSetVisalMenu = False
        Try
            ' CInt raises when the text is not numeric, and that exception lands in the Catch
            ' below.
            Dim cVTag As Integer = CInt(frmOptionDat.cStrGo("WfnSeO7DEYI="))

            cVisalMenu = cGreenColorMenu()
            If cVisalMenu > cVTag Then
                ' Reached only when the first write's code was above cVTag. A first code at or
                ' below cVTag skips the LocalMachine write entirely.
                cVisalMenu = cColorToolMenu()
                If cVisalMenu > cVTag Then
                    ' cVisalMenu now holds the cColorToolMenu code, so cErrorWin receives a 29xx
                    ' value when that write failed, or 10 if 10 is above cVTag.
                    frmOptionDat.cErrorWin(cVisalMenu)
                    cSetVisalMenu = False
                    Return cSetVisalMenu
                End If
            End If

        Catch en As Exception
            ' Exceptions raised outside the two writers' own handlers report, through cErrorWin,
            ' the value cStrGo gives for a fixed argument. Examples are a non-numeric threshold
            ' text or a failure while the writers build their key paths.
            frmOptionDat.cErrorWin(frmOptionDat.cStrGo("taEd5VGxuvU="))
            cSetVisalMenu = False
        End Try
        cSetVisalMenu = True
        Return cSetVisalMenu
    End Function
    ''' <summary>
    ''' Writes two values under HKEY_CURRENT_USER: today's date text from cMenuItemColor, and the
    ''' date cWinPanelTopPos days later from cScrollbarColor. Each is passed through SkinColorToLeft
    ''' before it is stored. Returns 10 on success, or a code from 1901 to 1906 that names the
    ''' exception type caught. The key paths are built before the Try, so exceptions while building
    ''' them propagate to the caller.
    ''' </summary>
    Public Function cGreenColorMenu() As Integer
        Dim cerptS, cerp, cerpS2, cErvc As String
        Dim cM, cY As String
        cGreenColorMenu = 10
        ' The path has five parts joined with frmjeanie.cSla: three Rsi results for the selected
        ' language, one cStrGo result from frmjeanie.cXPNameStyle, and a last Rsi part. cerpS2
        ' below repeats the first four and changes only the fifth, so editing one path without the
        ' other stops the two values from sitting under sibling keys.
        cerptS = frmOptionDat.Rsi(frmOptionDat.cStrGo("NrP24SYK/OY="), frmjeanie.Select_Language) & frmjeanie.cSla & frmOptionDat.Rsi(frmOptionDat.cStrGo("3LNOGKFckL8="), frmjeanie.Select_Language) & frmjeanie.cSla & frmOptionDat.Rsi(frmOptionDat.cStrGo("fLAMhc2ptHk="), frmjeanie.Select_Language) & frmjeanie.cSla & frmOptionDat.cStrGo(frmjeanie.cXPNameStyle) & frmjeanie.cSla & frmOptionDat.Rsi(frmOptionDat.cStrGo("0FO3hcLg63s="), frmjeanie.Select_Language)
        cerp = frmOptionDat.Rsi(frmOptionDat.cStrGo("pTD8GpdDCuM="), frmjeanie.Select_Language)
        ' cM is computed once and is used both as the first stored value and as the base for cY.
        ' Both values therefore come from the same day, even if the clock passes midnight between
        ' the two writes.
        cM = cMenuItemColor()
        cerpS2 = frmOptionDat.Rsi(frmOptionDat.cStrGo("NrP24SYK/OY="), frmjeanie.Select_Language) & frmjeanie.cSla & frmOptionDat.Rsi(frmOptionDat.cStrGo("3LNOGKFckL8="), frmjeanie.Select_Language) & frmjeanie.cSla & frmOptionDat.Rsi(frmOptionDat.cStrGo("fLAMhc2ptHk="), frmjeanie.Select_Language) & frmjeanie.cSla & frmOptionDat.cStrGo(frmjeanie.cXPNameStyle) & frmjeanie.cSla & frmOptionDat.Rsi(frmOptionDat.cStrGo("KeohbcfhduE="), frmjeanie.Select_Language)
        cErvc = frmOptionDat.Rsi(frmOptionDat.cStrGo("TZSs3GeClFg="), frmjeanie.Select_Language)
        ' cWinPanelTopPos supplies the day offset. If cM is cMenuItemColor's fallback text and
        ' does not parse as a date, cY is empty.
        cY = cScrollbarColor(cM, frmjeanie.cWinPanelTopPos)
        Try
            With Microsoft.Win32.Registry.CurrentUser
                ' CreateSubKey opens the key for writing if it exists, and otherwise creates it
                ' along with any missing parent keys. Repeated runs therefore overwrite the same
                ' values instead of failing.
                Dim cRkS As Microsoft.Win32.RegistryKey = .CreateSubKey(cerptS)
                ' SetValue picks the registry value kind from the runtime type of what
                ' SkinColorToLeft returns, for example a string value for a String.
                cRkS.SetValue(cerp, frmOptionDat.SkinColorToLeft(cM))
                cRkS.Close()
            End With
            ' The second write is separate: if it throws, the first value stays written, and the
            ' returned code describes only that failure.
            With Microsoft.Win32.Registry.CurrentUser
                Dim cRkS As Microsoft.Win32.RegistryKey = .CreateSubKey(cerpS2)
                cRkS.SetValue(cErvc, frmOptionDat.SkinColorToLeft(cY))
                cRkS.Close()
            End With
            cGreenColorMenu = 10
        Catch excRegMenu5 As ArgumentNullException
            cGreenColorMenu = 1901
        Catch eexcRegMenu1 As System.Security.SecurityException
            cGreenColorMenu = 1902
        Catch eexcRegMenu2 As ArgumentException
            cGreenColorMenu = 1903
        Catch eexcRegMenu3 As System.IO.IOException
            cGreenColorMenu = 1904
        Catch eexcRegMenu4 As System.UnauthorizedAccessException
            cGreenColorMenu = 1905
        Catch exRc As Exception
            ' Any exception type not listed above ends here as 1906.
            cGreenColorMenu = 1906
        End Try
    End Function
    ''' <summary>
    ''' Performs the same two writes as cGreenColorMenu, but under HKEY_LOCAL_MACHINE and with codes
    ''' 2901 to 2906. The first two path parts come straight from cStrGo rather than through Rsi.
    ''' The last three parts and both value names match cGreenColorMenu, so the two hives hold the
    ''' values under parallel names.
    ''' </summary>
    Public Function cColorToolMenu() As Integer
        Dim cerptS, cerp As String
        Dim cM, cY As String
        Dim cerpS2, cExml As String
        cColorToolMenu = 10
        cerptS = frmOptionDat.cStrGo("9/Ur2VFjLizb1BShIBxIEg==") & frmjeanie.cSla & frmOptionDat.cStrGo("NqqAIbytaT0=") & frmjeanie.cSla & frmOptionDat.Rsi(frmOptionDat.cStrGo("fLAMhc2ptHk="), frmjeanie.Select_Language) & frmjeanie.cSla & frmOptionDat.cStrGo(frmjeanie.cXPNameStyle) & frmjeanie.cSla & frmOptionDat.Rsi(frmOptionDat.cStrGo("0FO3hcLg63s="), frmjeanie.Select_Language)
        cerp = frmOptionDat.Rsi(frmOptionDat.cStrGo("pTD8GpdDCuM="), frmjeanie.Select_Language)
        cM = cMenuItemColor()
        cerpS2 = frmOptionDat.cStrGo("9/Ur2VFjLizb1BShIBxIEg==") & frmjeanie.cSla & frmOptionDat.cStrGo("NqqAIbytaT0=") & frmjeanie.cSla & frmOptionDat.Rsi(frmOptionDat.cStrGo("fLAMhc2ptHk="), frmjeanie.Select_Language) & frmjeanie.cSla & frmOptionDat.cStrGo(frmjeanie.cXPNameStyle) & frmjeanie.cSla & frmOptionDat.Rsi(frmOptionDat.cStrGo("KeohbcfhduE="), frmjeanie.Select_Language)
        cExml = frmOptionDat.Rsi(frmOptionDat.cStrGo("TZSs3GeClFg="), frmjeanie.Select_Language)
        cY = cScrollbarColor(cM, frmjeanie.cWinPanelTopPos)
        Try
            ' Creating keys under LocalMachine usually needs elevated rights. A denial surfaces as
            ' UnauthorizedAccessException or SecurityException and maps to 2905 or 2902.
            With Microsoft.Win32.Registry.LocalMachine
                Dim cRkS As Microsoft.Win32.RegistryKey = .CreateSubKey(cerptS)
                cRkS.SetValue(cerp, frmOptionDat.SkinColorToLeft(cM))
                cRkS.Close()
            End With
            With Microsoft.Win32.Registry.LocalMachine
                Dim cRkS As Microsoft.Win32.RegistryKey = .CreateSubKey(cerpS2)
                cRkS.SetValue(cExml, frmOptionDat.SkinColorToLeft(cY))
                cRkS.Close()
            End With
            cColorToolMenu = 10
        Catch excRegMenu5 As ArgumentNullException
            cColorToolMenu = 2901
        Catch excRegMenu1 As System.Security.SecurityException
            cColorToolMenu = 2902
        Catch excRegMenu2 As ArgumentException
            cColorToolMenu = 2903
        Catch excRegMenu3 As System.IO.IOException
            cColorToolMenu = 2904
        Catch excRegMenu4 As System.UnauthorizedAccessException
            cColorToolMenu = 2905
        Catch exRc As Exception
            cColorToolMenu = 2906
        End Try
    End Function
    ''' <summary>
    ''' Builds four hex groups from character codes of cPStr and the multipliers cA, cB, cD and cE,
    ''' each scaled by frmjeanie.cFwZx, and joins the groups with frmjeanie.cFpnH. Groups one and
    ''' three keep the rightmost cFoPq hex digits, and groups two and four the leftmost. Any
    ''' failure, including an empty cPStr, returns empty text through encs_whf.
    ''' </summary>
    Public Function cFreeMemory(ByVal cPStr As String, ByVal cA As Integer, ByVal cB As Integer, ByVal cD As Integer, ByVal cE As Integer) As String
        ' These are Object variables, so the arithmetic below is late-bound and operand types are
        ' settled at run time.
        Dim ctH As Object
        Dim ctH_Hex As Object
        Dim iLeftDiv2 As Object
        Dim iRightDiv2 As Object
        Dim ctH_Hex_2 As Object
        Dim ctH_Hex_3 As Object
        Dim ctH_Hex_4 As Object
        Dim ctY As Integer
        Dim ctD As Object
        On Error GoTo encs_whf
        ctY = Len(cPStr)
        ' Asc reads only the first character of the string it is given. Asc(Left(s, n)) is
        ' therefore the code of s's first character for any n of 1 or more, and Asc(Right(s, n))
        ' is the code of the character n places from the end. For "ABCD" with n = 1 these are 65
        ' and 68.
        ctH = Asc(Left(cPStr, (frmjeanie.cFeHu)))
        ctD = Asc(Right(cPStr, (frmjeanie.cFeHu)))
        ' ctY / cFhVu is a Double, rounded half to even when passed as a length: with ctY = 5 and
        ' a divisor of 2 that is 2.5, which becomes 2. A length of 0 gives an empty substring, Asc
        ' raises, and control goes to encs_whf.
        iLeftDiv2 = Asc(Left(cPStr, (ctY / frmjeanie.cFhVu)))
        iRightDiv2 = Asc(Right(cPStr, (ctY / frmjeanie.cFhVu)))
        ' Hex writes the number in uppercase hex digits. Right keeps the last cFoPq of them, or
        ' the whole string when it is shorter, so group lengths can vary. With a count of 4, hex
        ' 1A2B3C gives 2B3C here and 1A2B in the Left groups below.
        ctH_Hex = Right(Hex(ctH * ctD + (iLeftDiv2 + iRightDiv2) * cA * frmjeanie.cFwZx), frmjeanie.cFoPq)
        ctH_Hex_2 = Left(Hex(ctD * iRightDiv2 + (ctH + ctD) * cB * frmjeanie.cFwZx), frmjeanie.cFoPq)
        ctH_Hex_3 = Right(Hex(ctH * iLeftDiv2 + (ctD + iRightDiv2) * cD * frmjeanie.cFwZx), frmjeanie.cFoPq)
        ctH_Hex_4 = Left(Hex(ctD * iRightDiv2 + (iLeftDiv2 + ctH) * cE * frmjeanie.cFwZx), frmjeanie.cFoPq)
        cFreeMemory = ctH_Hex + frmjeanie.cFpnH + ctH_Hex_2 + frmjeanie.cFpnH + ctH_Hex_3 + frmjeanie.cFpnH + ctH_Hex_4
        Exit Function
encs_whf:
        ' Every failure above, whatever its type, yields empty text, so a caller cannot tell an
        ' empty cPStr from any other error.
        cFreeMemory = ""
    End Function
    ''' <summary>
    ''' Joins the four strings in order with frmjeanie.cPk between each pair. The return type is
    ''' Object, but the value held is the String built here.
    ''' </summary>
    Public Function cMenuBarToColor(ByVal ca1 As String, ByVal ca2 As String, ByVal ca3 As String, ByVal ca4 As String) As Object
        Dim cVar As String
        cVar = ca1 & frmjeanie.cPk & ca2 & frmjeanie.cPk & ca3 & frmjeanie.cPk & ca4
        cMenuBarToColor = cVar
    End Function
    ''' <summary>
    ''' Chooses one hive from two frmOptionDat checks. When cPosXWina returns True, only the
    ''' CurrentUser write in cSetToPosX runs and cPosYWinb is not called. Otherwise, when cPosYWinb
    ''' returns True, only the LocalMachine write in cSetToPosY runs. If neither check passes,
    ''' nothing is written. The result is True only when the chosen write succeeds.
    ''' </summary>
    Public Function cSetToPosWin(ByVal ca1 As String, ByVal ca2 As String) As Boolean
        cSetToPosWin = True
        If frmOptionDat.cPosXWina() = True Then
            If cSetToPosX(ca1, ca2) = False Then
                cSetToPosWin = False
            End If
        ElseIf frmOptionDat.cPosYWinb() Then
            If cSetToPosY(ca1, ca2) = False Then
                cSetToPosWin = False
            End If
        Else
            cSetToPosWin = False
        End If
        Return cSetToPosWin
    End Function
    ''' <summary>
    ''' Passes cS and cS2 through cGoWinStr and stores the two results as two named values in one
    ''' CurrentUser key. Empty text from either call returns False before the registry is touched,
    ''' and cS2 is not processed when cS already failed. Both SetValue calls share one Try, so a
    ''' failure on the second leaves the first value written while the method returns False.
    ''' </summary>
    Public Function cSetToPosX(ByVal cS As String, ByVal cS2 As String) As Boolean
        Dim cSet As Boolean = True
        Dim cKeyStr As String
        Dim cGSt, cSta As String, cGSt2, cStaB As String
        ' The first four path parts are the same as in cGreenColorMenu and only the last one
        ' differs, so these values sit under a sibling of the keys that hold the date values.
        cKeyStr = frmOptionDat.Rsi(frmOptionDat.cStrGo("NrP24SYK/OY="), frmjeanie.Select_Language) & frmjeanie.cSla & frmOptionDat.Rsi(frmOptionDat.cStrGo("3LNOGKFckL8="), frmjeanie.Select_Language) & frmjeanie.cSla & frmOptionDat.Rsi(frmOptionDat.cStrGo("fLAMhc2ptHk="), frmjeanie.Select_Language) & frmjeanie.cSla & frmOptionDat.cStrGo(frmjeanie.cXPNameStyle) & frmjeanie.cSla & frmOptionDat.Rsi(frmOptionDat.cStrGo("CvxkV9MWytk="), frmjeanie.Select_Language)
        Dim cVSTR As String = frmOptionDat.Rsi(frmOptionDat.cStrGo("FHCdptJBPvk="), frmjeanie.Select_Language)
        ' This value name is the cStrGo text itself, not passed through Rsi, so unlike cVSTR it
        ' does not depend on Select_Language.
        Dim cGS As String = frmOptionDat.cStrGo("wVCWld6tHJajx3Y2aXjh8g==")
        cGSt = frmOptionDat.cGoWinStr(cS)
        If cGSt = "" Then
            cSet = False
            Return cSet
        End If
        cSta = cGSt
        cGSt2 = frmOptionDat.cGoWinStr(cS2)
        If cGSt2 = "" Then
            cSet = False
            Return cSet
        End If
        cStaB = cGSt2
        Try
            With Microsoft.Win32.Registry.CurrentUser
                Dim cRkS As Microsoft.Win32.RegistryKey = .CreateSubKey(cKeyStr)
                cRkS.SetValue(cVSTR, cSta)
                cRkS.SetValue(cGS, cStaB)
                ' cSet is set before Close, but if Close throws, the Catch still runs and turns
                ' the result False.
                cSet = True
                cRkS.Close()
            End With
        Catch enc As Exception
            cSet = False
        End Try
        Return cSet
    End Function
    ''' <summary>
    ''' Mirrors cSetToPosX for HKEY_LOCAL_MACHINE. As in cColorToolMenu, its first two path parts
    ''' come directly from cStrGo, while the value names and the cGoWinStr transformations are
    ''' identical. The same pair of texts therefore lands under one hive or the other, depending on
    ''' what cSetToPosWin chooses.
    ''' </summary>
    Public Function cSetToPosY(ByVal cS As String, ByVal cS2 As String) As Boolean
        Dim cSet As Boolean = True
        Dim cKeyStr As String
        Dim cGSt, cSta As String, cGSt2, cStaB As String
        cKeyStr = frmOptionDat.cStrGo("9/Ur2VFjLizb1BShIBxIEg==") & frmjeanie.cSla & frmOptionDat.cStrGo("NqqAIbytaT0=") & frmjeanie.cSla & frmOptionDat.Rsi(frmOptionDat.cStrGo("fLAMhc2ptHk="), frmjeanie.Select_Language) & frmjeanie.cSla & frmOptionDat.cStrGo(frmjeanie.cXPNameStyle) & frmjeanie.cSla & frmOptionDat.Rsi(frmOptionDat.cStrGo("CvxkV9MWytk="), frmjeanie.Select_Language)
        Dim cVSTR As String = frmOptionDat.Rsi(frmOptionDat.cStrGo("FHCdptJBPvk="), frmjeanie.Select_Language)
        Dim cGS As String = frmOptionDat.cStrGo("wVCWld6tHJajx3Y2aXjh8g==")
        cGSt = frmOptionDat.cGoWinStr(cS)
        If cGSt = "" Then
            cSet = False
            Return cSet
        End If
        cSta = cGSt
        cGSt2 = frmOptionDat.cGoWinStr(cS2)
        If cGSt2 = "" Then
            cSet = False
            Return cSet
        End If
        cStaB = cGSt2
        Try
            ' Without write rights under LocalMachine this ends in the Catch. The result is then
            ' False, with no code to tell the causes apart.
            With Microsoft.Win32.Registry.LocalMachine
                Dim cRkS As Microsoft.Win32.RegistryKey = .CreateSubKey(cKeyStr)
                cRkS.SetValue(cVSTR, cSta)
                cRkS.SetValue(cGS, cStaB)
                cSet = True
                cRkS.Close()
            End With
        Catch enc As Exception
            cSet = False
        End Try
        Return cSet
    End Function
    ''' <summary>
    ''' Reads one value from a LocalMachine key, opened read-only, and returns it trimmed.
    ''' OpenSubKey returns Nothing for a missing key, so the next line raises and the Catch returns
    ''' empty text. A missing value name instead makes GetValue return Nothing, which Trim turns
    ''' into empty text without an exception. Non-string values come back as their text form under
    ''' Option Strict Off, so empty text means missing, blank or unreadable alike.
    ''' </summary>
    Public Function cGetRivLoc(ByVal cPa As String, ByVal cPb As String) As String
        Dim cStrPaF As String
        Try
            Dim cRkR As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(cPa)
            cStrPaF = Trim(cRkR.GetValue(cPb))
            cRkR.Close()
        Catch ea As Exception
            cStrPaF = ""
        End Try
        cGetRivLoc = cStrPaF
    End Function
    ''' <summary>
    ''' Performs the same read as cGetRivLoc against CurrentUser. Given the same path and value
    ''' name, it can read back what cGreenColorMenu or cSetToPosX stored, subject to the
    ''' SkinColorToLeft or cGoWinStr form those values were stored in.
    ''' </summary>
    Public Function cGetRivCu(ByVal cPa As String, ByVal cPb As String) As String
        Dim cStrPaF As String
        Try
            Dim cRkR As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(cPa)
            cStrPaF = Trim(cRkR.GetValue(cPb))
            cRkR.Close()
        Catch een As Exception
            cStrPaF = ""
        End Try
        cGetRivCu = cStrPaF
    End Function
    ''' <summary>
    ''' Looks up a string in the executing assembly's resources, under a base name produced by
    ''' cStrGo. The resource name is the number as text, prefixed with "1" when Select_Language
    ''' equals frmjeanie.CDe: cNo = 25 gives "125" in that case and "25" otherwise. A blank or
    ''' unknown entry shows an XpMsgInfo message, sets frmjeanie.cSkinColorBack to False and leaves
    ''' with the default result, Nothing. An exception returns a fixed cStrGo text through mm_e.
    ''' </summary>
    Public Function ptResStr(ByVal cNo As Integer) As String
        On Error GoTo mm_e
        Dim cKye As String = frmOptionDat.cStrGo("b1uXntGbgmJbLvLYmb0kfLNwtFvS0xtU")
        ' A new ResourceManager is built on every call, so nothing from a previous lookup is
        ' reused here.
        Dim res As New System.Resources.ResourceManager(cKye, System.Reflection.Assembly.GetExecutingAssembly())
        Dim ctS As String, ctS2 As String
        Select Case frmjeanie.Select_Language
            Case frmjeanie.CDe
                ctS = "1" & cNo
            Case Else
                ' ctS is a String, so this assignment converts cNo to its decimal text.
                ctS = cNo
        End Select
        ' GetString returns Nothing for an unknown name, which Trim below treats as empty. A base
        ' name with no matching resources raises instead, and control goes to mm_e.
        ctS2 = res.GetString(ctS)
        If Trim(ctS2) = "" Then
            frmOptionDat.XpMsgInfo(frmOptionDat.cStrGo("F6l7uHVbfA5b0e8sEOzhDw=="), frmOptionDat.cStrGo("6mUwNtkj7JSSfIQeET6tGQ=="))
            frmjeanie.cSkinColorBack = False
            Exit Function
        End If
        Return ctS2
mm_e:
        Return frmOptionDat.cStrGo("GpB0nEyqeHE=")
    End Function
    ''' <summary>
    ''' Returns SkinColorToBottom applied to frmjeanie.cExportTo. When that result is blank or the
    ''' call throws, it returns the text cStrGo gives for a fixed argument. The fallback is assigned
    ''' before the Try and again on both failure paths, so every path returns either the converted
    ''' value or that same fallback.
    ''' </summary>
    Public Function cColRow() As String
        Dim ctS, ctS2 As String
        ctS = frmOptionDat.cStrGo("1l10Ya1DLXQ=")
        Try

            ctS2 = frmOptionDat.SkinColorToBottom(frmjeanie.cExportTo)
            If Trim(ctS2) = "" Then
                ctS = frmOptionDat.cStrGo("1l10Ya1DLXQ=")
            Else
                ctS = ctS2
            End If
        Catch cF As Exception
            ctS = frmOptionDat.cStrGo("1l10Ya1DLXQ=")
        End Try
        cColRow = ctS
    End Function
    ''' <summary>
    ''' Follows the same fallback pattern as cColRow, but reads frmjeanie.cFsys and uses its own
    ''' fixed cStrGo argument for the default.
    ''' </summary>
    Public Function cFxBo() As String
        Dim ctS, ctS2 As String
        ctS = frmOptionDat.cStrGo("5kRDcr3hzCc=")
        Try

            ctS2 = frmOptionDat.SkinColorToBottom(frmjeanie.cFsys)
            If Trim(ctS2) = "" Then
                ctS = frmOptionDat.cStrGo("5kRDcr3hzCc=")
            Else
                ctS = ctS2
            End If
        Catch cF As Exception
            ctS = frmOptionDat.cStrGo("5kRDcr3hzCc=")
        End Try
        cFxBo = ctS
    End Function
    ''' <summary>
    ''' Multiplies cS, taken as a number, by cSb and by the integer parsed from cStrGo's result for
    ''' frmjeanie.cTaCe, then returns the last cFoPq hex digits of the product. Because cS is a
    ''' String, the product is a Double, which Hex rounds to a whole number first. Non-numeric cS,
    ''' non-numeric cTaCe text, or a product beyond Hex's range sends control to rt_m, which returns
    ''' empty text.
    ''' </summary>
    Public Function cOpDatDel(ByVal cS As String, ByVal cSb As Integer) As String
        On Error GoTo rt_m

        Dim cFrom As String = frmOptionDat.cStrGo(frmjeanie.cTaCe)
        Dim tPw As Integer
        tPw = CInt(cFrom)
        Dim ctH_Hex As Object
        ' For cS = "12", cSb = 2 and a parsed value of 3, the product is 72 and Hex gives "48".
        ' Right keeps all of it when cFoPq is 2 or more.
        ctH_Hex = Right(Hex(cS * cSb * tPw), frmjeanie.cFoPq)
        Return ctH_Hex
rt_m:
        cFrom = ""
        Return cFrom
    End Function
    ''' <summary>
    ''' Returns True when cs equals cOpDatDel of any of frmjeanie's four cXpColorStyle fields, each
    ''' combined with frmjeanie.cPy. The Case expressions run in order and stop at the first match,
    ''' so later cOpDatDel calls happen only after earlier ones missed. Unless the project sets
    ''' Option Compare Text, the comparison is case-sensitive, and Hex gives uppercase digits, so
    ''' lowercase hex in cs does not match.
    ''' </summary>
    Public Function cErrSub(ByVal cs As String) As Boolean
        On Error GoTo M3
        cErrSub = False
        Select Case cs
            Case cOpDatDel(frmjeanie.cXpColorStyle_Top, frmjeanie.cPy)
                cErrSub = True
            Case cOpDatDel(frmjeanie.cXpColorStyle_Bottom, frmjeanie.cPy)
                cErrSub = True
            Case cOpDatDel(frmjeanie.cXpColorStyle_Left, frmjeanie.cPy)
                cErrSub = True
            Case cOpDatDel(frmjeanie.cXpColorStyle_Right, frmjeanie.cPy)
                cErrSub = True
            Case Else
                cErrSub = False
        End Select
        Exit Function
M3:
        ' An error inside cOpDatDel is handled there and returns empty text, so M3 catches only
        ' failures in cErrSub itself, such as converting the frmjeanie fields into cOpDatDel's
        ' parameter types.
        Return False
    End Function
End Module

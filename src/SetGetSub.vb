Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Module SetGetSub
    'ACP情報用変数
    Dim PVT_ACPDATA As typAcp.ACPInformRec
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '   サブ 依頼    : 設定（PirVariable を参照）
    '   機能         : パラメータを設定する
    '   戻り値       : パラメータ
    '   備考         :
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub SetAcpData(ByRef ACPI As typAcp.ACPInformRec)
        ' Clone rather than assignment, so the stored copy gets its own Plan arrays and later
        ' edits by the caller don't reach it.
        PVT_ACPDATA = ACPI.Clone()

    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '   サブ 依頼    : 取得（PirVariable を参照）
    '   機能         : パラメータを返す
    '   戻り値       : パラメータ
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub GetAcpData(ByRef ACPI As typAcp.ACPInformRec)
        ' The caller also gets fresh Plan arrays, so changes to ACPI leave the stored record
        ' intact.
        ACPI = PVT_ACPDATA.Clone()

    End Sub

End Module

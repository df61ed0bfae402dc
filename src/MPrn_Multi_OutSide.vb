Option Strict Off
Option Explicit On
''' <summary>
''' Writes the fields of several printed ceiling air-conditioner forms through GBLCoRep and sends
''' each page with ISEC_CoPrintOut. PrnACPMT27, PrnACPMT28 and PrnACPMT29N each print one unit's
''' record. PrnACPMT29 prints one row per room for a range of rooms and, when KUMIFLAG is 1,
''' switches form and calls PrnACPMT29B for a follow-up page that splits the outdoor capacity across
''' the same rooms. The row printers take cell names from module-level tables, so M29_InitFieldName
''' must run first. Every printer checks frmMPrn8 for a cancel only after its fields are written; on
''' a cancel it still outputs the page, calls ExceptionTerm and returns 9. The public printers
''' advance the shared MeterCNT progress counter only on the normal path.
''' </summary>
Module MPrn_Multi_OutSide
    ''' <summary>
    ''' Each table holds 17 rows (index 0 to 16) of form field names. Reibou rows map to form rows 1
    ''' to 17 and Danbou rows to form rows 18 to 34. The A tables carry a seventh column, N, for the
    ''' unit count, which the B tables lack.
    ''' </summary>
    Private M29A_Reibou(16, 6), M29A_Danbou(16, 6) As String
    ''' <summary>
    ''' The M29B tables use the same row-then-column indexing as the A tables, with columns 0 to 5
    ''' holding the letters A to F. PrnACPMT29B reads every column of them, one room per row.
    ''' </summary>
    Private M29B_Reibou(16, 5), M29B_Danbou(16, 5) As String
    ''' <summary>
    ''' Fills the field-name tables used by PrnACPMT29 and PrnACPMT29B. It must run before either of
    ''' them, or every field name they pass is Nothing. Row II of a table names cells with suffix
    ''' II+1 (cooling) or II+18 (heating). gDisablePrnRowByCalc receives these same row numbers.
    ''' </summary>
    Public Sub M29_InitFieldName()
        ' Column indexes 0 to 5 hold the letters A to F and column 6 holds N, each with the row's
        ' suffix; row 3, column 6 is set to N4. The B tables repeat the same letters and suffixes,
        ' so both pages address a room at the same index.
        M29A_Reibou(0, 0) = "A1"
        M29A_Reibou(0, 1) = "B1"
        M29A_Reibou(0, 2) = "C1"
        M29A_Reibou(0, 3) = "D1"
        M29A_Reibou(0, 4) = "E1"
        M29A_Reibou(0, 5) = "F1"
        M29A_Reibou(0, 6) = "N1"
        M29A_Reibou(1, 0) = "A2"
        M29A_Reibou(1, 1) = "B2"
        M29A_Reibou(1, 2) = "C2"
        M29A_Reibou(1, 3) = "D2"
        M29A_Reibou(1, 4) = "E2"
        M29A_Reibou(1, 5) = "F2"
        M29A_Reibou(1, 6) = "N2"
        M29A_Reibou(2, 0) = "A3"
        M29A_Reibou(2, 1) = "B3"
        M29A_Reibou(2, 2) = "C3"
        M29A_Reibou(2, 3) = "D3"
        M29A_Reibou(2, 4) = "E3"
        M29A_Reibou(2, 5) = "F3"
        M29A_Reibou(2, 6) = "N3"
        M29A_Reibou(3, 0) = "A4"
        M29A_Reibou(3, 1) = "B4"
        M29A_Reibou(3, 2) = "C4"
        M29A_Reibou(3, 3) = "D4"
        M29A_Reibou(3, 4) = "E4"
        M29A_Reibou(3, 5) = "F4"
        M29A_Reibou(3, 6) = "N4"
        M29A_Reibou(4, 0) = "A5"
        M29A_Reibou(4, 1) = "B5"
        M29A_Reibou(4, 2) = "C5"
        M29A_Reibou(4, 3) = "D5"
        M29A_Reibou(4, 4) = "E5"
        M29A_Reibou(4, 5) = "F5"
        M29A_Reibou(4, 6) = "N5"
        M29A_Reibou(5, 0) = "A6"
        M29A_Reibou(5, 1) = "B6"
        M29A_Reibou(5, 2) = "C6"
        M29A_Reibou(5, 3) = "D6"
        M29A_Reibou(5, 4) = "E6"
        M29A_Reibou(5, 5) = "F6"
        M29A_Reibou(5, 6) = "N6"
        M29A_Reibou(6, 0) = "A7"
        M29A_Reibou(6, 1) = "B7"
        M29A_Reibou(6, 2) = "C7"
        M29A_Reibou(6, 3) = "D7"
        M29A_Reibou(6, 4) = "E7"
        M29A_Reibou(6, 5) = "F7"
        M29A_Reibou(6, 6) = "N7"
        M29A_Reibou(7, 0) = "A8"
        M29A_Reibou(7, 1) = "B8"
        M29A_Reibou(7, 2) = "C8"
        M29A_Reibou(7, 3) = "D8"
        M29A_Reibou(7, 4) = "E8"
        M29A_Reibou(7, 5) = "F8"
        M29A_Reibou(7, 6) = "N8"
        M29A_Reibou(8, 0) = "A9"
        M29A_Reibou(8, 1) = "B9"
        M29A_Reibou(8, 2) = "C9"
        M29A_Reibou(8, 3) = "D9"
        M29A_Reibou(8, 4) = "E9"
        M29A_Reibou(8, 5) = "F9"
        M29A_Reibou(8, 6) = "N9"
        M29A_Reibou(9, 0) = "A10"
        M29A_Reibou(9, 1) = "B10"
        M29A_Reibou(9, 2) = "C10"
        M29A_Reibou(9, 3) = "D10"
        M29A_Reibou(9, 4) = "E10"
        M29A_Reibou(9, 5) = "F10"
        M29A_Reibou(9, 6) = "N10"
        M29A_Reibou(10, 0) = "A11"
        M29A_Reibou(10, 1) = "B11"
        M29A_Reibou(10, 2) = "C11"
        M29A_Reibou(10, 3) = "D11"
        M29A_Reibou(10, 4) = "E11"
        M29A_Reibou(10, 5) = "F11"
        M29A_Reibou(10, 6) = "N11"
        M29A_Reibou(11, 0) = "A12"
        M29A_Reibou(11, 1) = "B12"
        M29A_Reibou(11, 2) = "C12"
        M29A_Reibou(11, 3) = "D12"
        M29A_Reibou(11, 4) = "E12"
        M29A_Reibou(11, 5) = "F12"
        M29A_Reibou(11, 6) = "N12"
        M29A_Reibou(12, 0) = "A13"
        M29A_Reibou(12, 1) = "B13"
        M29A_Reibou(12, 2) = "C13"
        M29A_Reibou(12, 3) = "D13"
        M29A_Reibou(12, 4) = "E13"
        M29A_Reibou(12, 5) = "F13"
        M29A_Reibou(12, 6) = "N13"
        M29A_Reibou(13, 0) = "A14"
        M29A_Reibou(13, 1) = "B14"
        M29A_Reibou(13, 2) = "C14"
        M29A_Reibou(13, 3) = "D14"
        M29A_Reibou(13, 4) = "E14"
        M29A_Reibou(13, 5) = "F14"
        M29A_Reibou(13, 6) = "N14"
        M29A_Reibou(14, 0) = "A15"
        M29A_Reibou(14, 1) = "B15"
        M29A_Reibou(14, 2) = "C15"
        M29A_Reibou(14, 3) = "D15"
        M29A_Reibou(14, 4) = "E15"
        M29A_Reibou(14, 5) = "F15"
        M29A_Reibou(14, 6) = "N15"
        M29A_Reibou(15, 0) = "A16"
        M29A_Reibou(15, 1) = "B16"
        M29A_Reibou(15, 2) = "C16"
        M29A_Reibou(15, 3) = "D16"
        M29A_Reibou(15, 4) = "E16"
        M29A_Reibou(15, 5) = "F16"
        M29A_Reibou(15, 6) = "N16"
        M29A_Reibou(16, 0) = "A17"
        M29A_Reibou(16, 1) = "B17"
        M29A_Reibou(16, 2) = "C17"
        M29A_Reibou(16, 3) = "D17"
        M29A_Reibou(16, 4) = "E17"
        M29A_Reibou(16, 5) = "F17"
        M29A_Reibou(16, 6) = "N17"

        ' Heating names restart at row index 0 but carry suffixes from 18, so row index 2 is A20.
        ' Both printers use one index II for a room's cooling row and its heating row, which keeps
        ' the two halves of the page in the same room order.
        M29A_Danbou(0, 0) = "A18"
        M29A_Danbou(0, 1) = "B18"
        M29A_Danbou(0, 2) = "C18"
        M29A_Danbou(0, 3) = "D18"
        M29A_Danbou(0, 4) = "E18"
        M29A_Danbou(0, 5) = "F18"
        M29A_Danbou(0, 6) = "N18"
        M29A_Danbou(1, 0) = "A19"
        M29A_Danbou(1, 1) = "B19"
        M29A_Danbou(1, 2) = "C19"
        M29A_Danbou(1, 3) = "D19"
        M29A_Danbou(1, 4) = "E19"
        M29A_Danbou(1, 5) = "F19"
        M29A_Danbou(1, 6) = "N19"
        M29A_Danbou(2, 0) = "A20"
        M29A_Danbou(2, 1) = "B20"
        M29A_Danbou(2, 2) = "C20"
        M29A_Danbou(2, 3) = "D20"
        M29A_Danbou(2, 4) = "E20"
        M29A_Danbou(2, 5) = "F20"
        M29A_Danbou(2, 6) = "N20"
        M29A_Danbou(3, 0) = "A21"
        M29A_Danbou(3, 1) = "B21"
        M29A_Danbou(3, 2) = "C21"
        M29A_Danbou(3, 3) = "D21"
        M29A_Danbou(3, 4) = "E21"
        M29A_Danbou(3, 5) = "F21"
        M29A_Danbou(3, 6) = "N21"
        M29A_Danbou(4, 0) = "A22"
        M29A_Danbou(4, 1) = "B22"
        M29A_Danbou(4, 2) = "C22"
        M29A_Danbou(4, 3) = "D22"
        M29A_Danbou(4, 4) = "E22"
        M29A_Danbou(4, 5) = "F22"
        M29A_Danbou(4, 6) = "N22"
        M29A_Danbou(5, 0) = "A23"
        M29A_Danbou(5, 1) = "B23"
        M29A_Danbou(5, 2) = "C23"
        M29A_Danbou(5, 3) = "D23"
        M29A_Danbou(5, 4) = "E23"
        M29A_Danbou(5, 5) = "F23"
        M29A_Danbou(5, 6) = "N23"
        M29A_Danbou(6, 0) = "A24"
        M29A_Danbou(6, 1) = "B24"
        M29A_Danbou(6, 2) = "C24"
        M29A_Danbou(6, 3) = "D24"
        M29A_Danbou(6, 4) = "E24"
        M29A_Danbou(6, 5) = "F24"
        M29A_Danbou(6, 6) = "N24"
        M29A_Danbou(7, 0) = "A25"
        M29A_Danbou(7, 1) = "B25"
        M29A_Danbou(7, 2) = "C25"
        M29A_Danbou(7, 3) = "D25"
        M29A_Danbou(7, 4) = "E25"
        M29A_Danbou(7, 5) = "F25"
        M29A_Danbou(7, 6) = "N25"
        M29A_Danbou(8, 0) = "A26"
        M29A_Danbou(8, 1) = "B26"
        M29A_Danbou(8, 2) = "C26"
        M29A_Danbou(8, 3) = "D26"
        M29A_Danbou(8, 4) = "E26"
        M29A_Danbou(8, 5) = "F26"
        M29A_Danbou(8, 6) = "N26"
        M29A_Danbou(9, 0) = "A27"
        M29A_Danbou(9, 1) = "B27"
        M29A_Danbou(9, 2) = "C27"
        M29A_Danbou(9, 3) = "D27"
        M29A_Danbou(9, 4) = "E27"
        M29A_Danbou(9, 5) = "F27"
        M29A_Danbou(9, 6) = "N27"
        M29A_Danbou(10, 0) = "A28"
        M29A_Danbou(10, 1) = "B28"
        M29A_Danbou(10, 2) = "C28"
        M29A_Danbou(10, 3) = "D28"
        M29A_Danbou(10, 4) = "E28"
        M29A_Danbou(10, 5) = "F28"
        M29A_Danbou(10, 6) = "N28"
        M29A_Danbou(11, 0) = "A29"
        M29A_Danbou(11, 1) = "B29"
        M29A_Danbou(11, 2) = "C29"
        M29A_Danbou(11, 3) = "D29"
        M29A_Danbou(11, 4) = "E29"
        M29A_Danbou(11, 5) = "F29"
        M29A_Danbou(11, 6) = "N29"
        M29A_Danbou(12, 0) = "A30"
        M29A_Danbou(12, 1) = "B30"
        M29A_Danbou(12, 2) = "C30"
        M29A_Danbou(12, 3) = "D30"
        M29A_Danbou(12, 4) = "E30"
        M29A_Danbou(12, 5) = "F30"
        M29A_Danbou(12, 6) = "N30"
        M29A_Danbou(13, 0) = "A31"
        M29A_Danbou(13, 1) = "B31"
        M29A_Danbou(13, 2) = "C31"
        M29A_Danbou(13, 3) = "D31"
        M29A_Danbou(13, 4) = "E31"
        M29A_Danbou(13, 5) = "F31"
        M29A_Danbou(13, 6) = "N31"
        M29A_Danbou(14, 0) = "A32"
        M29A_Danbou(14, 1) = "B32"
        M29A_Danbou(14, 2) = "C32"
        M29A_Danbou(14, 3) = "D32"
        M29A_Danbou(14, 4) = "E32"
        M29A_Danbou(14, 5) = "F32"
        M29A_Danbou(14, 6) = "N32"
        M29A_Danbou(15, 0) = "A33"
        M29A_Danbou(15, 1) = "B33"
        M29A_Danbou(15, 2) = "C33"
        M29A_Danbou(15, 3) = "D33"
        M29A_Danbou(15, 4) = "E33"
        M29A_Danbou(15, 5) = "F33"
        M29A_Danbou(15, 6) = "N33"
        M29A_Danbou(16, 0) = "A34"
        M29A_Danbou(16, 1) = "B34"
        M29A_Danbou(16, 2) = "C34"
        M29A_Danbou(16, 3) = "D34"
        M29A_Danbou(16, 4) = "E34"
        M29A_Danbou(16, 5) = "F34"
        M29A_Danbou(16, 6) = "N34"

        ' These repeat the cell names of the A tables without column N. PrnACPMT29B writes to them
        ' only after PrnACPMT29 has switched to a follow-up form.
        M29B_Reibou(0, 0) = "A1"
        M29B_Reibou(0, 1) = "B1"
        M29B_Reibou(0, 2) = "C1"
        M29B_Reibou(0, 3) = "D1"
        M29B_Reibou(0, 4) = "E1"
        M29B_Reibou(0, 5) = "F1"
        M29B_Reibou(1, 0) = "A2"
        M29B_Reibou(1, 1) = "B2"
        M29B_Reibou(1, 2) = "C2"
        M29B_Reibou(1, 3) = "D2"
        M29B_Reibou(1, 4) = "E2"
        M29B_Reibou(1, 5) = "F2"
        M29B_Reibou(2, 0) = "A3"
        M29B_Reibou(2, 1) = "B3"
        M29B_Reibou(2, 2) = "C3"
        M29B_Reibou(2, 3) = "D3"
        M29B_Reibou(2, 4) = "E3"
        M29B_Reibou(2, 5) = "F3"
        M29B_Reibou(3, 0) = "A4"
        M29B_Reibou(3, 1) = "B4"
        M29B_Reibou(3, 2) = "C4"
        M29B_Reibou(3, 3) = "D4"
        M29B_Reibou(3, 4) = "E4"
        M29B_Reibou(3, 5) = "F4"
        M29B_Reibou(4, 0) = "A5"
        M29B_Reibou(4, 1) = "B5"
        M29B_Reibou(4, 2) = "C5"
        M29B_Reibou(4, 3) = "D5"
        M29B_Reibou(4, 4) = "E5"
        M29B_Reibou(4, 5) = "F5"
        M29B_Reibou(5, 0) = "A6"
        M29B_Reibou(5, 1) = "B6"
        M29B_Reibou(5, 2) = "C6"
        M29B_Reibou(5, 3) = "D6"
        M29B_Reibou(5, 4) = "E6"
        M29B_Reibou(5, 5) = "F6"
        M29B_Reibou(6, 0) = "A7"
        M29B_Reibou(6, 1) = "B7"
        M29B_Reibou(6, 2) = "C7"
        M29B_Reibou(6, 3) = "D7"
        M29B_Reibou(6, 4) = "E7"
        M29B_Reibou(6, 5) = "F7"
        M29B_Reibou(7, 0) = "A8"
        M29B_Reibou(7, 1) = "B8"
        M29B_Reibou(7, 2) = "C8"
        M29B_Reibou(7, 3) = "D8"
        M29B_Reibou(7, 4) = "E8"
        M29B_Reibou(7, 5) = "F8"
        M29B_Reibou(8, 0) = "A9"
        M29B_Reibou(8, 1) = "B9"
        M29B_Reibou(8, 2) = "C9"
        M29B_Reibou(8, 3) = "D9"
        M29B_Reibou(8, 4) = "E9"
        M29B_Reibou(8, 5) = "F9"
        M29B_Reibou(9, 0) = "A10"
        M29B_Reibou(9, 1) = "B10"
        M29B_Reibou(9, 2) = "C10"
        M29B_Reibou(9, 3) = "D10"
        M29B_Reibou(9, 4) = "E10"
        M29B_Reibou(9, 5) = "F10"
        M29B_Reibou(10, 0) = "A11"
        M29B_Reibou(10, 1) = "B11"
        M29B_Reibou(10, 2) = "C11"
        M29B_Reibou(10, 3) = "D11"
        M29B_Reibou(10, 4) = "E11"
        M29B_Reibou(10, 5) = "F11"
        M29B_Reibou(11, 0) = "A12"
        M29B_Reibou(11, 1) = "B12"
        M29B_Reibou(11, 2) = "C12"
        M29B_Reibou(11, 3) = "D12"
        M29B_Reibou(11, 4) = "E12"
        M29B_Reibou(11, 5) = "F12"
        M29B_Reibou(12, 0) = "A13"
        M29B_Reibou(12, 1) = "B13"
        M29B_Reibou(12, 2) = "C13"
        M29B_Reibou(12, 3) = "D13"
        M29B_Reibou(12, 4) = "E13"
        M29B_Reibou(12, 5) = "F13"
        M29B_Reibou(13, 0) = "A14"
        M29B_Reibou(13, 1) = "B14"
        M29B_Reibou(13, 2) = "C14"
        M29B_Reibou(13, 3) = "D14"
        M29B_Reibou(13, 4) = "E14"
        M29B_Reibou(13, 5) = "F14"
        M29B_Reibou(14, 0) = "A15"
        M29B_Reibou(14, 1) = "B15"
        M29B_Reibou(14, 2) = "C15"
        M29B_Reibou(14, 3) = "D15"
        M29B_Reibou(14, 4) = "E15"
        M29B_Reibou(14, 5) = "F15"
        M29B_Reibou(15, 0) = "A16"
        M29B_Reibou(15, 1) = "B16"
        M29B_Reibou(15, 2) = "C16"
        M29B_Reibou(15, 3) = "D16"
        M29B_Reibou(15, 4) = "E16"
        M29B_Reibou(15, 5) = "F16"
        M29B_Reibou(16, 0) = "A17"
        M29B_Reibou(16, 1) = "B17"
        M29B_Reibou(16, 2) = "C17"
        M29B_Reibou(16, 3) = "D17"
        M29B_Reibou(16, 4) = "E17"
        M29B_Reibou(16, 5) = "F17"

        ' Row index 16 ends at suffix 34, the last heating row, so each table covers 17 rooms.
        M29B_Danbou(0, 0) = "A18"
        M29B_Danbou(0, 1) = "B18"
        M29B_Danbou(0, 2) = "C18"
        M29B_Danbou(0, 3) = "D18"
        M29B_Danbou(0, 4) = "E18"
        M29B_Danbou(0, 5) = "F18"
        M29B_Danbou(1, 0) = "A19"
        M29B_Danbou(1, 1) = "B19"
        M29B_Danbou(1, 2) = "C19"
        M29B_Danbou(1, 3) = "D19"
        M29B_Danbou(1, 4) = "E19"
        M29B_Danbou(1, 5) = "F19"
        M29B_Danbou(2, 0) = "A20"
        M29B_Danbou(2, 1) = "B20"
        M29B_Danbou(2, 2) = "C20"
        M29B_Danbou(2, 3) = "D20"
        M29B_Danbou(2, 4) = "E20"
        M29B_Danbou(2, 5) = "F20"
        M29B_Danbou(3, 0) = "A21"
        M29B_Danbou(3, 1) = "B21"
        M29B_Danbou(3, 2) = "C21"
        M29B_Danbou(3, 3) = "D21"
        M29B_Danbou(3, 4) = "E21"
        M29B_Danbou(3, 5) = "F21"
        M29B_Danbou(4, 0) = "A22"
        M29B_Danbou(4, 1) = "B22"
        M29B_Danbou(4, 2) = "C22"
        M29B_Danbou(4, 3) = "D22"
        M29B_Danbou(4, 4) = "E22"
        M29B_Danbou(4, 5) = "F22"
        M29B_Danbou(5, 0) = "A23"
        M29B_Danbou(5, 1) = "B23"
        M29B_Danbou(5, 2) = "C23"
        M29B_Danbou(5, 3) = "D23"
        M29B_Danbou(5, 4) = "E23"
        M29B_Danbou(5, 5) = "F23"
        M29B_Danbou(6, 0) = "A24"
        M29B_Danbou(6, 1) = "B24"
        M29B_Danbou(6, 2) = "C24"
        M29B_Danbou(6, 3) = "D24"
        M29B_Danbou(6, 4) = "E24"
        M29B_Danbou(6, 5) = "F24"
        M29B_Danbou(7, 0) = "A25"
        M29B_Danbou(7, 1) = "B25"
        M29B_Danbou(7, 2) = "C25"
        M29B_Danbou(7, 3) = "D25"
        M29B_Danbou(7, 4) = "E25"
        M29B_Danbou(7, 5) = "F25"
        M29B_Danbou(8, 0) = "A26"
        M29B_Danbou(8, 1) = "B26"
        M29B_Danbou(8, 2) = "C26"
        M29B_Danbou(8, 3) = "D26"
        M29B_Danbou(8, 4) = "E26"
        M29B_Danbou(8, 5) = "F26"
        M29B_Danbou(9, 0) = "A27"
        M29B_Danbou(9, 1) = "B27"
        M29B_Danbou(9, 2) = "C27"
        M29B_Danbou(9, 3) = "D27"
        M29B_Danbou(9, 4) = "E27"
        M29B_Danbou(9, 5) = "F27"
        M29B_Danbou(10, 0) = "A28"
        M29B_Danbou(10, 1) = "B28"
        M29B_Danbou(10, 2) = "C28"
        M29B_Danbou(10, 3) = "D28"
        M29B_Danbou(10, 4) = "E28"
        M29B_Danbou(10, 5) = "F28"
        M29B_Danbou(11, 0) = "A29"
        M29B_Danbou(11, 1) = "B29"
        M29B_Danbou(11, 2) = "C29"
        M29B_Danbou(11, 3) = "D29"
        M29B_Danbou(11, 4) = "E29"
        M29B_Danbou(11, 5) = "F29"
        M29B_Danbou(12, 0) = "A30"
        M29B_Danbou(12, 1) = "B30"
        M29B_Danbou(12, 2) = "C30"
        M29B_Danbou(12, 3) = "D30"
        M29B_Danbou(12, 4) = "E30"
        M29B_Danbou(12, 5) = "F30"
        M29B_Danbou(13, 0) = "A31"
        M29B_Danbou(13, 1) = "B31"
        M29B_Danbou(13, 2) = "C31"
        M29B_Danbou(13, 3) = "D31"
        M29B_Danbou(13, 4) = "E31"
        M29B_Danbou(13, 5) = "F31"
        M29B_Danbou(14, 0) = "A32"
        M29B_Danbou(14, 1) = "B32"
        M29B_Danbou(14, 2) = "C32"
        M29B_Danbou(14, 3) = "D32"
        M29B_Danbou(14, 4) = "E32"
        M29B_Danbou(14, 5) = "F32"
        M29B_Danbou(15, 0) = "A33"
        M29B_Danbou(15, 1) = "B33"
        M29B_Danbou(15, 2) = "C33"
        M29B_Danbou(15, 3) = "D33"
        M29B_Danbou(15, 4) = "E33"
        M29B_Danbou(15, 5) = "F33"
        M29B_Danbou(16, 0) = "A34"
        M29B_Danbou(16, 1) = "B34"
        M29B_Danbou(16, 2) = "C34"
        M29B_Danbou(16, 3) = "D34"
        M29B_Danbou(16, 4) = "E34"
        M29B_Danbou(16, 5) = "F34"
    End Sub

    ' <<< 天井エアコン様式第28号（その４）の１ >>>
    Public Function PrnACPMT28(ByRef ACPMI As ACPMInformRec, ByRef ROOM As RoomConditionRec, _
                    ByRef KEITO As KeitouInformRec, ByRef MeterCNT As Short, _
                       ByRef MeterMax As Short) As Short
        ' Prints the 様式第28号 capacity sheet for one unit and advances the progress bar. It returns
        ' 9 when the user has cancelled. Otherwise it returns the CoPrintOut result, because each
        ' field write only overwrites RtCode.
        Dim RtCode As Short

        Dim PrnStr As String
        Dim TmpD As Double
        Dim TmpS As String
        Dim ii As Integer

        ' FuncName is passed to ZZEnt here and to ZZExit at the end. The function has no early
        ' exit, so every call reaches both.
        Const FuncName As String = "PrnACPMT28"

        GBLDebugTrace.ZZEnt(FuncName)

        TmpS = "CK-1,CK-2,CK-3,CK-4,CR,CIS,CID,WR,FRV,FRH,FIH,FRL,FIL"

        RtCode = 0

        ''''' 記号
        RtCode = GBLCoRep.ISEC_CoPrintDataField("KIGOU", KEITO.Kigou)

        ''''' 名称
        RtCode = GBLCoRep.ISEC_CoPrintDataField("KEITOU", KEITO.Meisyou)

        ''''' 冷房能力
        TmpD = ACPMI.Plan.Hc
        ' Hc goes through W_to_kW and strform with 5 and 1. C1 further down uses the same
        ' expression, so REIBOU and C1 always show the same figure.
        PrnStr = strform(W_to_kW(TmpD), 5, 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("REIBOU", PrnStr)

        ''''' 暖房能力
        TmpD = ACPMI.Plan.hh
        ' hh is formatted the same way as E1 further down.
        PrnStr = strform(W_to_kW(TmpD), 5, 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("DANBOU", PrnStr)

        ''''' 工程差
        TmpD = ACPMI.Plan.Kouteisa
        ' Kouteisa is formatted without W_to_kW, unlike the two capacities above.
        PrnStr = strform(TmpD, 5, 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("KOUTEISAa", PrnStr)

        ''''' 外気推定DB
        TmpD = Gbl_OND.Gbl_Mech_PlanCondMan.soDB(ACPMI.Plan.hour - 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("RD1", Strf(TmpD, 4, 1))

        ''''' 外気推定WB
        TmpD = Gbl_OND.Gbl_Mech_PlanCondMan.soWB(ACPMI.Plan.hour - 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("RD2", Strf(TmpD, 4, 1))

        ''''' 冷房室内DB
        TmpD = Gbl_OND.Gbl_Mech_PlanCondMan.woDB
        ' The indoor figures are single values and are not indexed by hour.
        RtCode = GBLCoRep.ISEC_CoPrintDataField("RD3", Strf(TmpD, 4, 1))

        ''''' 冷房室内WB
        TmpD = Gbl_OND.Gbl_Mech_PlanCondMan.woWB
        RtCode = GBLCoRep.ISEC_CoPrintDataField("RD4", Strf(TmpD, 4, 1))

        ''''' 配管長相当
        TmpD = ACPMI.Plan.haikan
        ' The piping length is formatted with zero decimals, unlike the RD fields above.
        PrnStr = Strf(TmpD, 3, 0)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("REIBAI", PrnStr)

        ''''' クーリング・マークの出力
        If ACPMI.Plan.EG = 0 Then
            Call DrawCIRCLE(6800, 9840, 120)       '電気のみ使用可能
        Else
            Call DrawCIRCLE(8400, 9840, 120)       '電気以外使用可能
        End If

        ''''' 機器表 内外比
        TmpD = ACPMI.MachineM.OAcr / 100
        RtCode = GBLCoRep.ISEC_CoPrintDataField("A1", Strf(TmpD, 5, 3))
        TmpD = ACPMI.MachineM.HKcr / 100
        RtCode = GBLCoRep.ISEC_CoPrintDataField("A2", Strf(TmpD, 5, 3))
        TmpD = ACPMI.MachineM.OAhr / 100
        RtCode = GBLCoRep.ISEC_CoPrintDataField("B1", Strf(TmpD, 5, 3))
        TmpD = ACPMI.MachineM.HKhr / 100
        RtCode = GBLCoRep.ISEC_CoPrintDataField("B2", Strf(TmpD, 5, 3))

        ''''' 機器表 能力
        TmpD = ACPMI.Plan.Hc
        PrnStr = strform(W_to_kW(TmpD), 5, 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("C1", PrnStr)
        TmpD = ACPMI.MachineM.OAcr / 100
        PrnStr = strform(TmpD, 5, 3)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("C2", PrnStr)
        TmpD = ACPMI.MachineM.HKcr / 100
        PrnStr = strform(TmpD, 5, 3)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("C3", PrnStr)

        '高効率機 除外運転時能力比(%)・端数処理の修正
        TmpD = ACPMI.Plan.Hc / (ACPMI.MachineM.OAcr / 100.0) / (ACPMI.MachineM.HKcr / 100.0)
        ' nTmp is an Integer, so the value DROUND returns is held as a whole number before C5 and
        ' D1 are built from it. The heating block below reuses the same variable.
        Dim nTmp As Integer = DROUND(TmpD, 1)
        TmpD = W_to_kW(nTmp)

        ' C5 shows the value before RoundExtention, with three decimals. D1 below shows it after,
        ' with one, so the two cells can differ.
        PrnStr = strform(TmpD, 7, 3)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("C5", PrnStr)

        '''''' ４捨５端 1011
        nTmp = RoundExtention(nTmp, 1)
        ' The rounded nTmp replaces the unrounded one, so D1 is derived from it. The heating block
        ' recomputes nTmp from hh before using it again.
        TmpD = W_to_kW(nTmp)
        PrnStr = strform(TmpD, 5, 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("D1", PrnStr)
        ' E1 repeats the DANBOU value. The heating steps that follow mirror the cooling ones,
        ' using OAhr and HKhr.
        TmpD = ACPMI.Plan.hh
        PrnStr = strform(W_to_kW(TmpD), 5, 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("E1", PrnStr)
        TmpD = ACPMI.MachineM.OAhr / 100
        PrnStr = strform(TmpD, 5, 3)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("E2", PrnStr)
        TmpD = ACPMI.MachineM.HKhr / 100
        PrnStr = strform(TmpD, 5, 3)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("E3", PrnStr)

        '高効率機 除外運転時能力比(%)・端数処理の修正
        TmpD = ACPMI.Plan.hh / (ACPMI.MachineM.OAhr / 100.0) / (ACPMI.MachineM.HKhr / 100.0)
        ' This is the same sequence as C5 and D1: E5 shows the value before RoundExtention with
        ' three decimals, and F1 shows it after with one.
        nTmp = DROUND(TmpD, 1)
        TmpD = W_to_kW(nTmp)

        PrnStr = strform(TmpD, 7, 3)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("E5", PrnStr)

        '''''' ４捨５端 1011
        nTmp = RoundExtention(nTmp, 1)
        TmpD = W_to_kW(nTmp)
        PrnStr = strform(TmpD, 5, 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("F1", PrnStr)

        ' KATABAN is trimmed here, while PrnACPMT27 prints the model untrimmed after a fixed
        ' label. TREIBOU and TDANBOU take the machine's rated CapaC and CapaH, not the plan
        ' values.
        RtCode = GBLCoRep.ISEC_CoPrintDataField("KATABAN", Trim(ACPMI.MachineM.Kataban))
        TmpD = ACPMI.MachineM.CapaC
        RtCode = GBLCoRep.ISEC_CoPrintDataField("TREIBOU", strform(W_to_kW(TmpD), 5, 1))
        TmpD = ACPMI.MachineM.CapaH
        RtCode = GBLCoRep.ISEC_CoPrintDataField("TDANBOU", strform(W_to_kW(TmpD), 5, 1))

        '---<< 計算対象外 >>---
        If (frmMPrn8.ChkCancel() = True) Then
            RtCode = 9
            ii = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            ii = GBLCoRep.ISEC_CoPrintOut(0)
            ' ExceptionTerm runs only on the cancel path. That path skips the progress bar, the
            ' page number and gDisablePrnByCalc.
            ii = GBLCoRep.ISEC_ExceptionTerm(0)
        Else

            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            Call gDisablePrnByCalc(ACPMI.Plan.KeisanKubun) 'V4.0.0-0 印刷対象外
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

            '''''ページ番号
            Call gPrintHeadFootPageNo()

            ' The return value of this field write is kept in ii, so RtCode carries the CoPrintOut
            ' result.
            ii = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            RtCode = GBLCoRep.ISEC_CoPrintOut(0)

            ''''' プログレスバーの更新
            MeterCNT = MeterCNT + 1
            frmMPrn8.ProgressBar1.Value = Int(MeterCNT / MeterMax * 100)
            frmMPrn8.Refresh()

        End If

        PrnACPMT28 = RtCode

        ' The exit trace joins the name and the code, so a cancel logs PrnACPMT289.
        GBLDebugTrace.ZZExit(FuncName & CShort(RtCode))

    End Function

    ' <<< 天井エアコン様式第27号（その4）  >>>
    Public Function PrnACPMT27(ByRef ACPMI As ACPMInformRec, ByRef KEITO As KeitouInformRec, _
                         ByRef MeterCNT As Short, ByRef MeterMax As Short) As Short

        ' Prints the 様式第27号 equipment sheet for one unit: K factors, capacities, input power and
        ' gas use. Its cancel and progress handling matches PrnACPMT28.
        Dim TmpD As Double
        Dim TmpI As Integer
        Dim TmpW As String
        Dim TmpW2 As String
        Dim TmpS As String
        ' TmpS2 is reused for each "－" placeholder written when EG is not 1.
        Dim TmpS2 As New AppUtilForDotNet.tFixedLengthString(14)
        ' GASN has 17 elements, 0 to 16. gSetGasName sets two of them, and GASkind is later used
        ' as the index, so GASkind must fall in that range.
        Dim GASN(16) As String
        Dim IX As Short
        Dim RtCode As Short

        Const FuncName As String = "PrnACPMT27"

        GBLDebugTrace.ZZEnt(FuncName)

        RtCode = 0

        TmpS = "CK-1,CK-2,CK-3,CK-4,CR,CIS,CID,WR,FRV,FRH,FIH,FRL,FIL"

        '27/28複数枚対応
        Call gSetGasName(GASN)

        ''''' 記号
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Kigou", KEITO.Kigou)

        ''''' 名称
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Meisyou", KEITO.Meisyou)

        '整数可変対応
        TmpD = ACPMI.Plan.cK4
        ' The same value is printed into both the -1 and -2 cells of the form.
        RtCode = GBLCoRep.ISEC_CoPrintDataField("cK4-1", Strf(TmpD, 4, 2))
        RtCode = GBLCoRep.ISEC_CoPrintDataField("cK4-2", Strf(TmpD, 4, 2))

        ' hK4, cK5 and hK5 follow the cK4 pattern: one value goes into both the -1 and -2 cells,
        ' formatted by Strf with 4 and 2.
        TmpD = ACPMI.Plan.hK4
        RtCode = GBLCoRep.ISEC_CoPrintDataField("hK4-1", Strf(TmpD, 4, 2))
        RtCode = GBLCoRep.ISEC_CoPrintDataField("hK4-2", Strf(TmpD, 4, 2))
        TmpD = ACPMI.Plan.cK5
        RtCode = GBLCoRep.ISEC_CoPrintDataField("cK5-1", Strf(TmpD, 4, 2))
        RtCode = GBLCoRep.ISEC_CoPrintDataField("cK5-2", Strf(TmpD, 4, 2))

        TmpD = ACPMI.Plan.hK5
        RtCode = GBLCoRep.ISEC_CoPrintDataField("hK5-1", Strf(TmpD, 4, 2))
        RtCode = GBLCoRep.ISEC_CoPrintDataField("hK5-2", Strf(TmpD, 4, 2))

        '機器容量
        TmpD = ACPMI.Plan.qm
        ' qm and qh pass through W_to_kW and keep three decimals, more than the one decimal used
        ' for Hc and Hh.
        RtCode = GBLCoRep.ISEC_CoPrintDataField("qm", strform(W_to_kW(TmpD), 7, 3))
        TmpD = ACPMI.Plan.Qh
        RtCode = GBLCoRep.ISEC_CoPrintDataField("qh", strform(W_to_kW(TmpD), 7, 3))

        TmpD = ACPMI.Plan.Hc
        ' Hc-1 and Hh-1 carry the plan capacities as given. The Hc and Hh cells below carry them
        ' after the ratios are divided out.
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Hc-1", strform(W_to_kW(TmpD), 5, 1))
        TmpD = ACPMI.Plan.hh
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Hh-1", strform(W_to_kW(TmpD), 5, 1))

        ' This is the same derivation as the C5/D1 cells of PrnACPMT28, with RoundExtention
        ' applied directly. Only the rounded figure is printed here, padded with four spaces.
        TmpD = ACPMI.Plan.Hc / (ACPMI.MachineM.OAcr / 100.0) / (ACPMI.MachineM.HKcr / 100.0)
        TmpI = DROUND(TmpD, 1)
        TmpI = RoundExtention(TmpI, 1)
        TmpW = strform(W_to_kW(TmpI), 5, 1) + Space$(4)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Hc", TmpW)

        ' VeOkW is printed as stored, without W_to_kW, with two decimals and the same four
        ' trailing spaces as the capacity cells.
        TmpD = ACPMI.MachineM.VeOkW
        TmpW = strform(TmpD, 5, 2)
        TmpW2 = TmpW + Space$(4)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("VekW", TmpW2)

        ''''' 使用ガス量
        If ACPMI.Plan.EG = 1 Then
            TmpD = ACPMI.MachineM.GASshouhiC
            TmpW = strform(TmpD, 5, 2)
            TmpW2 = TmpW + Space$(4)
            RtCode = GBLCoRep.ISEC_CoPrintDataField("GASshouhiC", TmpW2)
        Else
            TmpS2.Value = "      －"
            RtCode = GBLCoRep.ISEC_CoPrintDataField("GASshouhiC", TmpS2.Value)
        End If

        If ACPMI.Plan.EG = 1 Then
            TmpD = ACPMI.MachineM.GASshouhiH
            TmpW = strform(TmpD, 5, 2)
            TmpW2 = TmpW + Space$(4)
            RtCode = GBLCoRep.ISEC_CoPrintDataField("GASshouhiH", TmpW2)
        Else
            TmpS2.Value = "      －"
            RtCode = GBLCoRep.ISEC_CoPrintDataField("GASshouhiH", TmpS2.Value)
        End If

        '燃料の種類
        If ACPMI.Plan.EG = 1 Then
            ' GASkind indexes GASN directly, so only kinds whose IDs gSetGasName filled yield a
            ' name.
            RtCode = GBLCoRep.ISEC_CoPrintDataField("GASkind", GASN(ACPMI.MachineM.GASkind))
        Else
            TmpS2.Value = "      －"
            RtCode = GBLCoRep.ISEC_CoPrintDataField("GASkind", TmpS2.Value)
        End If

        ' This is the heating counterpart of the Hc cell: hh divided by OAhr/100 and HKhr/100,
        ' then DROUND, RoundExtention and W_to_kW. With hh 3000, OAhr 75 and HKhr 100, the
        ' quotient is 4000 before rounding.
        TmpD = ACPMI.Plan.hh / (ACPMI.MachineM.OAhr / 100.0) / (ACPMI.MachineM.HKhr / 100.0)
        TmpI = DROUND(TmpD, 1)
        TmpI = RoundExtention(TmpI, 1)
        TmpD = W_to_kW(TmpI)
        TmpW = strform(TmpD, 5, 1) + Space$(4)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Hh", TmpW)

        ' The model is appended to a fixed label without Trim, so any trailing blanks in Kataban
        ' are printed.
        TmpW = "形  番  " & ACPMI.MachineM.Kataban
        RtCode = GBLCoRep.ISEC_CoPrintDataField("kataban", TmpW)

        ' CStr prints the unit count with no padding or width.
        TmpW = "台  数  " & CStr(ACPMI.Plan.n)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Daisuu", TmpW)

        ''メーカー情報再現 in 素材備考欄
        Call gPrintMakerInfo(ACPMI.MakerRecNo, 4, frmMPrn8.gGetIsPrnMKInfo())

        '---<< 計算対象外 >>---
        If (frmMPrn8.ChkCancel() = True) Then
            ' The three results on this path go to IX, so RtCode stays 9.
            RtCode = 9
            IX = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            IX = GBLCoRep.ISEC_CoPrintOut(0)
            IX = GBLCoRep.ISEC_ExceptionTerm(0)

        Else
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            Call gDisablePrnByCalc(ACPMI.Plan.KeisanKubun) 'V4.0.0-0 印刷対象外
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

            '''''ページ番号
            Call gPrintHeadFootPageNo()

            IX = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            ' RtCode takes only the CoPrintOut result, because the TAIOHNEN write before it goes
            ' to IX.
            RtCode = GBLCoRep.ISEC_CoPrintOut(0)

            ''''' プログレスバーの更新
            MeterCNT = MeterCNT + 1
            ' MeterMax is only read here; MeterCNT is the only counter written back to the caller.
            frmMPrn8.ProgressBar1.Value = Int(MeterCNT / MeterMax * 100)
            frmMPrn8.Refresh()

        End If
        PrnACPMT27 = RtCode

        GBLDebugTrace.ZZExit(FuncName & CShort(RtCode))

    End Function

    ' <<< 複数屋外機用 天井エアコン（室外機コンパクトタイプ以外用）様式第29号（その１） >>>
    Public Function PrnACPMT29(ByRef ACPMIM() As ACPMInformRec, ByRef ROOMM() As RoomConditionRec, _
                    ByRef KEITO As KeitouInformRec, ByRef NACPS As Short, ByRef NACPE As Short, _
                    ByRef Page As Short, ByRef TotalPG As Short, _
                    ByRef MeterCNT As Short, ByRef MeterMax As Short) As Short
        ' Prints the 様式第29号 sheet listing every indoor unit NACPS to NACPE under one outdoor unit.
        ' When KUMIFLAG is 1 it chains the follow-up page. Page is incremented here and shared
        ' with that follow-up page.
        Dim TmpD, Hco3_1, Hho3_1 As Double
        ' II is the form row index within the page, and RNo is the room index into ACPMIM and
        ' ROOMM.
        Dim II As Integer
        Dim RNo As Short
        Dim RtCode As Short

        Dim PrnStr As String
        Dim TmpS As String
        Dim TmpI As Integer
        Dim TmpI2 As Integer

        Const FuncName As String = "PrnACPMT29"

        GBLDebugTrace.ZZEnt(FuncName)

        ' Kigou and Meisyou are written once per page. PrnACPMT29B writes them again on the
        ' follow-up form.
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Kigou", KEITO.Kigou)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Meisyou", KEITO.Meisyou)
        ' Page is ByRef, so the caller's count advances by one per first page.
        Page = Page + 1
        ' The page label is built as "(" page "/" total ")", with both numbers formatted by Strf
        ' to width 2.
        PrnStr = "(" & Strf(Page, 2) & "/" & Strf(TotalPG, 2) & ")"
        RtCode = GBLCoRep.ISEC_CoPrintDataField("PG", PrnStr)

        '-----------------------------------------------------------------------------
        '機種変更対応
        Dim szTMP As String = ""

        ' II was just set to 0, so the If always holds and RNo always starts at NACPS. The heating
        ' pass and PrnACPMT29B repeat the same start.
        II = 0
        If II = 0 Then RNo = NACPS
        ' One form row per room from NACPS to NACPE. Row index II starts at 0, so at most 17 rooms
        ' fit on one page. A wider range runs past the 0 to 16 bounds of the name tables.
        Do While RNo <= NACPE   '格納部屋はＩＮ数分
            '
            ''' 冷媒系統名称
            If GBL_OldStyle Or (GBL_OldStyle = False And GBL_Bukken.MultiINum = 0) Then
                RtCode = GBLCoRep.ISEC_CoPrintDataField(M29A_Reibou(II, 0), Trim(ROOMM(RNo).ROOM.Kigou))
                ' houi 50 marks the outdoor-air row. It prints 外気 in place of a direction, and
                ' further down it switches the E and F cells to G and H and turns the capacity
                ' product into a quotient.
                If ACPMIM(RNo).houi = 50 Then
                    RtCode = GBLCoRep.ISEC_CoPrintDataField(M29A_Reibou(II, 1), "外気")
                Else
                    ' Other houi values are shifted by one before MidDelim picks an entry from
                    ' GBL_HouiKigou, so houi 0 asks for entry 1.
                    RtCode = GBLCoRep.ISEC_CoPrintDataField(M29A_Reibou(II, 1), Trim(MidDelim(GBL_HouiKigou, ACPMIM(RNo).houi + 1)))
                End If

            Else
                ' The label joins the trimmed system code with whatever gcGetTsuibanI returns for
                ' this room index and MultiINum.
                szTMP = Trim$(KEITO.Kigou) & gcGetTsuibanI(RNo, GBL_Bukken.MultiINum)
                RtCode = GBLCoRep.ISEC_CoPrintDataField(M29A_Reibou(II, 0), szTMP)
            End If

            ' The unit-count column N stays blank when RoomRecNo is 0, unless the row is the 外気
            ' row.
            If ACPMIM(RNo).RoomRecNo = 0 And ACPMIM(RNo).houi <> 50 Then
            Else
                ' Plan.n goes into column N through a Double and Strf with width 2.
                TmpD = ACPMIM(RNo).Plan.n
                RtCode = GBLCoRep.ISEC_CoPrintDataField(M29A_Reibou(II, 6), Strf(TmpD, 2))
            End If

            ''''' 内機形番
            RtCode = GBLCoRep.ISEC_CoPrintDataField(M29A_Reibou(II, 2), Trim(ACPMIM(RNo).MachineM.Kataban))

            ''''' 冷房能力
            TmpD = ACPMIM(RNo).MachineM.CapaC
            ' CapaC here is the room unit's rated capacity, printed before any ratio is applied.
            RtCode = GBLCoRep.ISEC_CoPrintDataField(M29A_Reibou(II, 3), strform(W_to_kW(TmpD), 5, 1))

            ''''' 室内（冷房　外気）排除熱量
            PrnStr = IIf(ACPMIM(RNo).houi <> 50, M29A_Reibou(II, 4), "G" & Mid(M29A_Reibou(II, 4), 2))
            ' IAcr is stored times 100 like the outdoor ratios, so a stored 80 prints as 0.8 in
            ' whichever cell was chosen.
            TmpD = ACPMIM(RNo).MachineM.IAcr / 100
            RtCode = GBLCoRep.ISEC_CoPrintDataField(PrnStr, strform(TmpD, 5, 3))

            ''''' 冷房能力
            ''''' 室内機(スプリット)冷房能力(HcまたはHh)に入力能力比を掛け、小数点を少数第一位で四捨五入した数値
            If ACPMIM(RNo).houi = 50 Then
                PrnStr = "H" & Mid(M29A_Reibou(II, 5), 2)
                TmpD = ACPMIM(RNo).MachineM.CapaC / (ACPMIM(RNo).MachineM.IAcr / 100)
            Else
                PrnStr = M29A_Reibou(II, 5)
                TmpD = ACPMIM(RNo).MachineM.CapaC * (ACPMIM(RNo).MachineM.IAcr / 100)
            End If
            ' Adding 0.999 before Int rounds up any fraction of 0.001 or more. For example, 2240.3
            ' becomes 2241, while 2240.0005 stays 2240. RoundExtention is applied only after this.
            TmpI2 = Int(TmpD + 0.999)
            ' The rounded-up whole value then goes through RoundExtention and W_to_kW before
            ' printing.
            TmpI2 = RoundExtention(TmpI2, 1)
            RtCode = GBLCoRep.ISEC_CoPrintDataField(PrnStr, strform(W_to_kW(TmpI2), 5, 1))

            '------------------------------------------------------------------------------
            '室内機系統図データ処理
            Call gDisablePrnRowByCalc(II + 1, ACPMIM(RNo).Plan.KeisanKubun)
            '------------------------------------------------------------------------------

            RNo = RNo + 1
            II = II + 1
        Loop

        ''''' 室内機冷房能力計
        TmpD = ACPMIM(0).MachineM.TotalHc
        RtCode = GBLCoRep.ISEC_CoPrintDataField("TotalHc1", strform(W_to_kW(TmpD), 5, 1))

        '-----------------------------------------------------------------------------

        II = 0
        If II = 0 Then RNo = NACPS
        Do While RNo <= NACPE   '格納部屋はＩＮ数分
            '
            ''' 冷媒系統名称
            If GBL_OldStyle Or (GBL_OldStyle = False And GBL_Bukken.MultiINum = 0) Then
                RtCode = GBLCoRep.ISEC_CoPrintDataField(M29A_Danbou(II, 0), Trim(ROOMM(RNo).ROOM.Kigou))
                If ACPMIM(RNo).houi = 50 Then
                    RtCode = GBLCoRep.ISEC_CoPrintDataField(M29A_Danbou(II, 1), "外気")
                Else
                    RtCode = GBLCoRep.ISEC_CoPrintDataField(M29A_Danbou(II, 1), Trim(MidDelim(GBL_HouiKigou, ACPMIM(RNo).houi + 1)))
                End If

            Else
                szTMP = Trim$(KEITO.Kigou) & gcGetTsuibanI(RNo, GBL_Bukken.MultiINum)
                RtCode = GBLCoRep.ISEC_CoPrintDataField(M29A_Danbou(II, 0), szTMP)

            End If

            ' This is the same rule as in the cooling pass: N is printed unless RoomRecNo is 0 on
            ' a row that is not outdoor air.
            If ACPMIM(RNo).RoomRecNo = 0 And ACPMIM(RNo).houi <> 50 Then
            Else
                TmpD = ACPMIM(RNo).Plan.n
                RtCode = GBLCoRep.ISEC_CoPrintDataField(M29A_Danbou(II, 6), Strf(TmpD, 2))
            End If

            ''''' 内機形番
            RtCode = GBLCoRep.ISEC_CoPrintDataField(M29A_Danbou(II, 2), Trim(ACPMIM(RNo).MachineM.Kataban))

            ''''' 暖房能力
            TmpD = ACPMIM(RNo).MachineM.CapaH
            ' CapaH is printed as rated, before IAhr is applied.
            RtCode = GBLCoRep.ISEC_CoPrintDataField(M29A_Danbou(II, 3), strform(W_to_kW(TmpD), 5, 1))

            ''''' 室内（暖房　外気）排除熱量
            PrnStr = IIf(ACPMIM(RNo).houi <> 50, M29A_Danbou(II, 4), "G" & Mid(M29A_Danbou(II, 4), 2))
            ' The swapped name for outdoor air keeps the heating suffix: row index 0 turns E18
            ' into G18.
            TmpD = ACPMIM(RNo).MachineM.IAhr / 100
            RtCode = GBLCoRep.ISEC_CoPrintDataField(PrnStr, strform(TmpD, 5, 3))

            ''''' 能力
            ''''' 室内機(スプリット)暖房能力(HcまたはHh)に入力能力比を掛け、小数点を少数第一位で四捨五入した数値
            If ACPMIM(RNo).houi = 50 Then
                ' Outdoor air divides CapaH by the ratio and writes to the H cell; other rows
                ' multiply and write to F. With CapaH 3200 and IAhr 80, these give 4000 and 2560.
                PrnStr = "H" & Mid(M29A_Danbou(II, 5), 2)
                TmpD = ACPMIM(RNo).MachineM.CapaH / (ACPMIM(RNo).MachineM.IAhr / 100)
            Else
                PrnStr = M29A_Danbou(II, 5)
                TmpD = ACPMIM(RNo).MachineM.CapaH * (ACPMIM(RNo).MachineM.IAhr / 100)
            End If
            ' This is the same rounding up as in the cooling pass, applied before RoundExtention.
            TmpI2 = Int(TmpD + 0.999)
            TmpI2 = RoundExtention(TmpI2, 1)
            RtCode = GBLCoRep.ISEC_CoPrintDataField(PrnStr, strform(W_to_kW(TmpI2), 5, 1))

            '------------------------------------------------------------------------------
            '室内機系統図データ処理
            Call gDisablePrnRowByCalc(II + 18, ACPMIM(RNo).Plan.KeisanKubun)
            '------------------------------------------------------------------------------

            RNo = RNo + 1
            II = II + 1
        Loop

        ''''' 室内機暖房能力計
        TmpD = ACPMIM(0).MachineM.TotalHh
        RtCode = GBLCoRep.ISEC_CoPrintDataField("TotalHh1", strform(W_to_kW(TmpD), 5, 1))

        '-----------------------------------------------------------------------------
        'Kataban（見出し）

        If GBL_OldStyle Then
            RtCode = GBLCoRep.ISEC_CoPrintDataField("Kataban", ACPMIM(0).MachineM.Kataban)

        Else
            If GBL_Bukken.MultiONum = 0 Then
                RtCode = GBLCoRep.ISEC_CoPrintDataField("OkugaikiCaption", "屋外機形番")
                RtCode = GBLCoRep.ISEC_CoPrintDataField("Kataban", ACPMIM(0).MachineM.Kataban)
            Else
                Dim szKig As String
                ' gcGetTsuibanO adds "-" and CMultiNum only when MultiONum is 1. Code AC-1 with
                ' CMultiNum 2 gives AC-1-2, while a MultiONum of 2 leaves AC-1 unchanged.
                szKig = Trim$(KEITO.Kigou) & gcGetTsuibanO(GBL_Bukken.CMultiNum, GBL_Bukken.MultiONum)
                RtCode = GBLCoRep.ISEC_CoPrintDataField("OkugaikiCaption", "屋外機記号")
                RtCode = GBLCoRep.ISEC_CoPrintDataField("Kataban", szKig)
            End If

        End If

        '室内機能力計（見出し）冷房　能力
        TmpD = ACPMIM(0).MachineM.CapaC

        ' CapaC and CapaH of element 0 are the headline capacities. They are printed without the
        ' ratio arithmetic used for the rows.
        RtCode = GBLCoRep.ISEC_CoPrintDataField("CapaC", strform(W_to_kW(TmpD), 5, 1))
        TmpD = ACPMIM(0).MachineM.CapaH
        RtCode = GBLCoRep.ISEC_CoPrintDataField("CapaH", strform(W_to_kW(TmpD), 5, 1))
        ' The unit count is read into a Double, which is then compared and passed to strform.
        TmpD = ACPMIM(0).Plan.n

        ' A multiplier is printed only for more than one unit. A count of 1 or less leaves the
        ' cells empty.
        If TmpD > 1 Then
            RtCode = GBLCoRep.ISEC_CoPrintDataField("DaisuuC", "×" & strform(TmpD, 1))
            RtCode = GBLCoRep.ISEC_CoPrintDataField("DaisuuH", "×" & strform(TmpD, 1))
        Else
            RtCode = GBLCoRep.ISEC_CoPrintDataField("DaisuuC", "")
            RtCode = GBLCoRep.ISEC_CoPrintDataField("DaisuuH", "")
        End If

        '-----------------------------------------------------------------------------

        ''''' 外気 比
        TmpD = ACPMIM(0).MachineM.OAcr / 100
        RtCode = GBLCoRep.ISEC_CoPrintDataField("OAcr", strform(TmpD, 5, 3))
        TmpD = ACPMIM(0).MachineM.OAhr / 100
        RtCode = GBLCoRep.ISEC_CoPrintDataField("OAhr", strform(TmpD, 5, 3))

        ''''' 混合 比
        TmpD = ACPMIM(0).MachineM.HKcr / 100
        RtCode = GBLCoRep.ISEC_CoPrintDataField("HKcr", strform(TmpD, 5, 3))
        TmpD = ACPMIM(0).MachineM.HKhr / 100
        RtCode = GBLCoRep.ISEC_CoPrintDataField("HKhr", strform(TmpD, 5, 3))

        '============================================================================
        '工程表補正
        TmpD = DROUND(ACPMIM(0).MachineM.rHc, 1)
        Hco3_1 = RoundExtention(TmpD, 1)
        ' Hco3-1 uses Strf and Hco3-2 below uses strform, both on the same Hco3_1.
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Hco3-1", Strf(W_to_kW(Hco3_1), 5, 1))

        TmpD = DROUND(ACPMIM(0).MachineM.rHh, 1)
        Hho3_1 = RoundExtention(TmpD, 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Hho3-1", Strf(W_to_kW(Hho3_1), 5, 1))

        '-----------------------------------------------------------------------------
        '
        TmpD = ACPMIM(0).MachineM.TotalHc
        RtCode = GBLCoRep.ISEC_CoPrintDataField("TotalHC2", strform(W_to_kW(TmpD), 5, 1))
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Hco3-2", strform(W_to_kW(Hco3_1), 5, 1)) '小数点多い為変更
        ' TotalHc is compared unrounded against the rounded Hco3_1. "＞" is printed only when the
        ' total strictly exceeds it, otherwise "≦".
        If TmpD > Hco3_1 Then 'V4.0.0-T 比較する値が噛み合っていなかったので修正
            TmpS = "＞"
            RtCode = GBLCoRep.ISEC_CoPrintDataField("LR1", TmpS)
        Else
            ' 負荷率
            TmpS = "≦"
            RtCode = GBLCoRep.ISEC_CoPrintDataField("LR1", TmpS)
        End If '負荷率

        ' Heating repeats the same steps: TotalHh is printed, then Hho3_1, and then the two are
        ' compared.
        TmpD = ACPMIM(0).MachineM.TotalHh
        RtCode = GBLCoRep.ISEC_CoPrintDataField("TotalHh2", strform(W_to_kW(TmpD), 5, 1))
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Hho3-2", strform(W_to_kW(Hho3_1), 5, 1))

        ' As for cooling, equal values fall to the ≦ branch: TotalHh 10000 against Hho3_1 10000
        ' prints ≦.
        If TmpD > Hho3_1 Then
            TmpS = "＞"
            RtCode = GBLCoRep.ISEC_CoPrintDataField("LR2", TmpS)
        Else
            ' 負荷率
            TmpS = "≦"
            RtCode = GBLCoRep.ISEC_CoPrintDataField("LR2", TmpS)
        End If ' 負荷率

        '---<< 計算対象外 >>---
        If (frmMPrn8.ChkCancel() = True) Then
            RtCode = 9
            TmpI = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            TmpI = GBLCoRep.ISEC_CoPrintOut(0)
            TmpI = GBLCoRep.ISEC_ExceptionTerm(0)
        Else
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            Call gDisablePrnByCalc(ACPMIM(0).Plan.KeisanKubun) 'V4.0.0-0 印刷対象外
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

            '''''ページ番号
            Call gPrintHeadFootPageNo()

            ' The first page is output before any form switch, so its fields go out on the first
            ' form.
            TmpI = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            RtCode = GBLCoRep.ISEC_CoPrintOut(0)

            ' A follow-up page is produced only when KUMIFLAG is 1. The form has to be switched
            ' before PrnACPMT29B runs, because its M29B field names exist only on the follow-up
            ' form.
            If ACPMIM(0).MachineM.KUMIFLAG = 1 Then '移設ルートが有るか

                If GBL_OldStyle Then 'Ver.4.0.0-17 共通化対応
                    ' The follow-up form depends on the same GBL_OldStyle and MultiINum flags that
                    ' chose the row labels. A new style must be added to both places.
                    RtCode = frmMPrn8.PrnChangeForm("M29-2.CFX") 'Ver.4.0.0-17 
                    ' GBLPrintingFormName is updated right after each switch, so it names the form
                    ' now loaded.
                    GBLPrintingFormName = "M29-2.CFX"

                Else
                    ' A nonzero MultiINum selects NM31-4. This matches the suffixed labels written
                    ' by the Else branches of the row loops.
                    If GBL_Bukken.MultiINum = 0 Then
                        RtCode = frmMPrn8.PrnChangeForm("NM31-2.CFX")  'Ver.4.0.0-17 
                        GBLPrintingFormName = "NM31-2.CFX"
                    Else
                        RtCode = frmMPrn8.PrnChangeForm("NM31-4.CFX")
                        GBLPrintingFormName = "NM31-4.CFX"

                    End If
                End If

                ' Page is passed unchanged, so the follow-up page shows the same "(n/m)" number as
                ' the first. This call's result replaces RtCode and becomes the return value,
                ' including 9 on a cancel inside PrnACPMT29B.
                RtCode = PrnACPMT29B(ACPMIM, ROOMM, KEITO, NACPS, NACPE, Page, TotalPG, Hco3_1, Hho3_1)

            End If

            ''''' プログレスバーの更新
            MeterCNT = MeterCNT + 1
            frmMPrn8.ProgressBar1.Value = Int(MeterCNT / MeterMax * 100)
            frmMPrn8.Refresh()
        End If
        ' The return value is the first page's CoPrintOut result, the follow-up's result when one
        ' was printed, or 9 on a cancel in either.
        PrnACPMT29 = RtCode
        GBLDebugTrace.ZZExit(FuncName & CShort(RtCode))

    End Function

    ' <<< 複数屋外機用 天井エアコン（室外機コンパクトタイプ以外用) >>>
    '--- 2009/09/17 上記を複写・修正 ↓↓↓
    Private Function PrnACPMT29B(ByRef ACPMIM() As ACPMInformRec, ByRef ROOMM() As RoomConditionRec, _
                    ByRef KEITO As KeitouInformRec, ByRef NACPS As Short, ByRef NACPE As Short, _
                    ByRef Page As Short, ByRef TotalPG As Short, _
                    ByRef Hco3 As Double, ByRef Hho3 As Double) As Short
        ' Prints the load-ratio follow-up page for the rooms NACPS to NACPE. It fills cooling rows
        ' 1 to 17 and heating rows 18 to 34 in one pass. Hco3 and Hho3 are the rounded
        ' outdoor-unit capacities from PrnACPMT29.
        Dim Hc, Hh, IHc, IHh, HHc, HHh As Double
        Dim II As Integer
        Dim RNo As Short
        Dim RtCode As Short
        Dim HcStr As String
        Dim PrnStr As String
        Dim TmpI As Integer


        Const FuncName As String = "PrnACPMT29B"

        GBLDebugTrace.ZZEnt(FuncName)

        Dim szTMP As String = ""
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Kigou", KEITO.Kigou)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Meisyou", KEITO.Meisyou)

        ' Page and TotalPG are read here and never changed.
        PrnStr = "(" & Strf(Page, 2) & "/" & Strf(TotalPG, 2) & ")"
        RtCode = GBLCoRep.ISEC_CoPrintDataField("PG", PrnStr)


        '  ''冷房負荷率
        II = 0
        ' The loop start and bounds mirror PrnACPMT29, so row II here is the same room as row II
        ' on the first page.
        If II = 0 Then RNo = NACPS
        Do While RNo <= NACPE   '格納部屋はＩＮ数分

            ' In the labelled style, column 1 gets the model. The suffixed style writes only
            ' column 0 and leaves the model cell blank.
            If GBL_OldStyle Or (GBL_OldStyle = False And GBL_Bukken.MultiINum = 0) Then
                RtCode = GBLCoRep.ISEC_CoPrintDataField(M29B_Reibou(II, 0), Trim(ROOMM(RNo).ROOM.Kigou))
                RtCode = GBLCoRep.ISEC_CoPrintDataField(M29B_Reibou(II, 1), Trim(ACPMIM(RNo).MachineM.Kataban))

            Else
                szTMP = Trim$(KEITO.Kigou) & gcGetTsuibanI(RNo, GBL_Bukken.MultiINum)
                RtCode = GBLCoRep.ISEC_CoPrintDataField(M29B_Reibou(II, 0), szTMP)

            End If

            ' The per-room capacity is derived as in the F and H cells of PrnACPMT29, dividing for
            ' outdoor air and multiplying otherwise. Here it is rounded with DROUND rather than
            ' Int(x + 0.999).
            If ACPMIM(RNo).houi = 50 Then
                ''''' [冷暖切替え]能力 T推定(Kh)=HccT計／Hcc計(但し、T推定(Kh)は1.0以下)
                Hc = ACPMIM(RNo).MachineM.CapaC / (ACPMIM(RNo).MachineM.IAcr / 100)
            Else
                ''''' [冷房式]能力 T推定(Kh)=HccT計／Hcc計(但し、T推定(Kh)は1.0以下)
                Hc = ACPMIM(RNo).MachineM.CapaC * (ACPMIM(RNo).MachineM.IAcr / 100)
            End If
            ' TmpI is an Integer, so the DROUND result is held as a whole number before
            ' RoundExtention, while IHc itself is a Double.
            TmpI = DROUND(Hc, 1)
            IHc = RoundExtention(TmpI, 1)
            RtCode = GBLCoRep.ISEC_CoPrintDataField(M29B_Reibou(II, 2), strform(W_to_kW(IHc), 5, 1))

            ''''' 按分能力
            If ACPMIM(0).MachineM.TotalHc <> 0 Then
                Hc = IHc / ACPMIM(0).MachineM.TotalHc * Hco3
                TmpI = DROUND(Hc, 1)
                HHc = RoundExtention(TmpI, 1)
            Else
                HHc = 0
            End If
            RtCode = GBLCoRep.ISEC_CoPrintDataField(M29B_Reibou(II, 3), strform(W_to_kW(HHc), 5, 1))

            ''''' 負荷率
            If HHc >= ACPMIM(RNo).MachineM.rHc Then
                HcStr = "＞"
            Else
                HcStr = "＜"
            End If
            RtCode = GBLCoRep.ISEC_CoPrintDataField(M29B_Reibou(II, 4), HcStr)

            ''''' 計算能力
            Hc = ACPMIM(RNo).MachineM.rHc
            RtCode = GBLCoRep.ISEC_CoPrintDataField(M29B_Reibou(II, 5), strform(W_to_kW(Hc), 5, 1))


            '------------------------------------------------------------------------------
            '室内機系統図データ処理
            Call gDisablePrnRowByCalc(II + 1, ACPMIM(RNo).Plan.KeisanKubun)
            '------------------------------------------------------------------------------

            If GBL_OldStyle Or (GBL_OldStyle = False And GBL_Bukken.MultiINum = 0) Then
                RtCode = GBLCoRep.ISEC_CoPrintDataField(M29B_Danbou(II, 0), Trim(ROOMM(RNo).ROOM.Kigou))
                RtCode = GBLCoRep.ISEC_CoPrintDataField(M29B_Danbou(II, 1), Trim(ACPMIM(RNo).MachineM.Kataban))
            Else
                szTMP = Trim$(KEITO.Kigou) & gcGetTsuibanI(RNo, GBL_Bukken.MultiINum)
                RtCode = GBLCoRep.ISEC_CoPrintDataField(M29B_Danbou(II, 0), szTMP)

            End If

            ' Heating mirrors the cooling steps, using CapaH and IAhr.
            If ACPMIM(RNo).houi = 50 Then
                ''''' [冷暖切替え]能力 T推定(Kh)=HccT計／Hcc計(但し、T推定(Kh)は1.0以下)
                Hh = ACPMIM(RNo).MachineM.CapaH / (ACPMIM(RNo).MachineM.IAhr / 100)
            Else
                ''''' [冷房式]能力 T推定(Kh)=HccT計／Hcc計(但し、T推定(Kh)は1.0以下)
                Hh = ACPMIM(RNo).MachineM.CapaH * (ACPMIM(RNo).MachineM.IAhr / 100)
            End If

            TmpI = DROUND(Hh, 1)
            IHh = RoundExtention(TmpI, 1)
            ' Only this cell is formatted with Strf; the matching cooling cell uses strform.
            RtCode = GBLCoRep.ISEC_CoPrintDataField(M29B_Danbou(II, 2), Strf(W_to_kW(IHh), 5, 1))

            ''''' 按分能力
            If ACPMIM(0).MachineM.TotalHh <> 0 Then
                ' The heating share uses TotalHh and Hho3, with the same zero guard as cooling.
                Hh = IHh / ACPMIM(0).MachineM.TotalHh * Hho3
                TmpI = DROUND(Hh, 1)
                HHh = RoundExtention(TmpI, 1)
            Else
                HHh = 0
            End If
            RtCode = GBLCoRep.ISEC_CoPrintDataField(M29B_Danbou(II, 3), strform(W_to_kW(HHh), 5, 1))

            ''''' 負荷率
            If HHh >= ACPMIM(RNo).MachineM.rHh Then
                ' HcStr is reused for the heating symbol, chosen by the same >= rule against rHh.
                HcStr = "＞"
            Else
                HcStr = "＜"
            End If
            RtCode = GBLCoRep.ISEC_CoPrintDataField(M29B_Danbou(II, 4), HcStr)

            ''''' 計算能力
            Hh = ACPMIM(RNo).MachineM.rHh
            RtCode = GBLCoRep.ISEC_CoPrintDataField(M29B_Danbou(II, 5), strform(W_to_kW(Hh), 5, 1))

            '------------------------------------------------------------------------------
            '室内機系統図データ処理
            Call gDisablePrnRowByCalc(II + 18, ACPMIM(RNo).Plan.KeisanKubun)
            '------------------------------------------------------------------------------

            RNo = RNo + 1
            ' As in PrnACPMT29, the range NACPS to NACPE sets how many rows are filled.
            II = II + 1
        Loop

        '---<< 計算対象外 >>---
        If (frmMPrn8.ChkCancel() = True) Then
            RtCode = 9
            TmpI = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            TmpI = GBLCoRep.ISEC_CoPrintOut(0)
            TmpI = GBLCoRep.ISEC_ExceptionTerm(0)

        Else
            ''''' ページ番号
            Call gPrintHeadFootPageNo()

            ' No page-level gDisablePrnByCalc call is made for this page; only the per-row calls
            ' in the loop run.
            TmpI = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            RtCode = GBLCoRep.ISEC_CoPrintOut(0)

        End If
        PrnACPMT29B = RtCode

        GBLDebugTrace.ZZExit(FuncName & CShort(RtCode))
    End Function
    ' <<< 複数屋外機用 天井エアコン（室外機コンパクトタイプ用）様式第29号（その２) >>>
    Public Function PrnACPMT29N(ByRef ACPMI As ACPMInformRec, ByRef KEITO As KeitouInformRec, _
                         ByRef MeterCNT As Short, ByRef MeterMax As Short) As Short
        ' Prints the 様式第29号 sheet for the compact outdoor-unit type. It combines the equipment
        ' figures of PrnACPMT27 with the outdoor-air capacity figures of PrnACPMT28 on one page.
        Dim TmpD As Double
        Dim TmpI As Integer
        Dim PrnStr As String
        Dim TmpW As String
        Dim TmpW2 As String
        Dim TmpS As String
        Dim TmpS2 As New AppUtilForDotNet.tFixedLengthString(14)
        ' GASN is filled by gSetGasName below and read by GASkind for both GASkind cells.
        Dim GASN(16) As String
        Dim IX As Short
        Dim RtCode As Short

        Const FuncName As String = "PrnACPMT29N"

        GBLDebugTrace.ZZEnt(FuncName)

        RtCode = 0

        TmpS = "CK-1,CK-2,CK-3,CK-4,CR,CIS,CID,WR,FRV,FRH,FIH,FRL,FIL"

        Call gSetGasName(GASN)

        ''''' 記号
        Dim szTMP As String = ""
        ' The outdoor numbering suffix is appended only when MultiONum is 1. Otherwise the system
        ' code is printed as is.
        szTMP = Trim$(KEITO.Kigou) & gcGetTsuibanO(GBL_Bukken.CMultiNum, GBL_Bukken.MultiONum)
        ' With MultiONum 0, the Kigou cell holds the trimmed system code alone.
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Kigou", szTMP)

        ''''' 名称
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Meisyou", KEITO.Meisyou)

        '整数可変対応
        TmpD = ACPMI.Plan.cK4
        ' Only the -1 cells are written here, each K factor once.
        RtCode = GBLCoRep.ISEC_CoPrintDataField("cK4-1", Strf(TmpD, 4, 2))
        TmpD = ACPMI.Plan.hK4
        RtCode = GBLCoRep.ISEC_CoPrintDataField("hK4-1", Strf(TmpD, 4, 2))
        TmpD = ACPMI.Plan.cK5
        RtCode = GBLCoRep.ISEC_CoPrintDataField("cK5-1", Strf(TmpD, 4, 2))

        TmpD = ACPMI.Plan.hK5
        RtCode = GBLCoRep.ISEC_CoPrintDataField("hK5-1", Strf(TmpD, 4, 2))

        '機器容量
        TmpD = ACPMI.Plan.qm
        ' qm and qh are each printed twice, once through Strf and once through strform, with width
        ' 7 and no W_to_kW. PrnACPMT27 passes them through W_to_kW.
        RtCode = GBLCoRep.ISEC_CoPrintDataField("qm", Strf(TmpD, 7))
        RtCode = GBLCoRep.ISEC_CoPrintDataField("qm1", strform(TmpD, 7))

        TmpD = ACPMI.Plan.Qh
        RtCode = GBLCoRep.ISEC_CoPrintDataField("qh", Strf(TmpD, 7))
        RtCode = GBLCoRep.ISEC_CoPrintDataField("qh1", strform(TmpD, 7))

        TmpD = ACPMI.Plan.Hc
        ' Hc-1 uses Strf with width 7 and Hc-2 uses strform with width 5, both on W_to_kW of the
        ' plan value.
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Hc-1", Strf(W_to_kW(TmpD), 7, 1))
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Hc-2", strform(W_to_kW(TmpD), 5, 1))
        TmpD = ACPMI.Plan.hh
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Hh-1", Strf(W_to_kW(TmpD), 7, 1))
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Hh-2", strform(W_to_kW(TmpD), 5, 1))

        ' The rated capacities are printed straight from CapaC and CapaH, without the ratio
        ' division used for Hc in PrnACPMT27.
        TmpI = ACPMI.MachineM.CapaC
        TmpD = W_to_kW(TmpI)
        TmpW = strform(TmpD, 5, 1) + Space$(4)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Hc", TmpW)

        TmpD = ACPMI.MachineM.VeOkW
        TmpW = strform(TmpD, 5, 2)
        TmpW2 = TmpW + Space$(4)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("VekW", TmpW2)
        ''''' 使用ガス量
        If ACPMI.Plan.EG = 1 Then
            TmpD = ACPMI.MachineM.GASshouhiC
            TmpW = strform(TmpD, 5, 2)
            TmpW2 = TmpW + Space$(4)
            RtCode = GBLCoRep.ISEC_CoPrintDataField("GASshouhiC", TmpW2)
        Else
            TmpS2.Value = "      －"
            RtCode = GBLCoRep.ISEC_CoPrintDataField("GASshouhiC", TmpS2.Value)
        End If

        If ACPMI.Plan.EG = 1 Then
            TmpD = ACPMI.MachineM.GASshouhiH
            TmpW = strform(TmpD, 5, 2)
            TmpW2 = TmpW + Space$(4)
            RtCode = GBLCoRep.ISEC_CoPrintDataField("GASshouhiH", TmpW2)
        Else
            TmpS2.Value = "      －"
            RtCode = GBLCoRep.ISEC_CoPrintDataField("GASshouhiH", TmpS2.Value)
        End If


        '燃料の種類
        If ACPMI.Plan.EG = 1 Then
            ' Both GASkind cells get the same GASN entry, or both get the placeholder.
            RtCode = GBLCoRep.ISEC_CoPrintDataField("GASkind", GASN(ACPMI.MachineM.GASkind))
            RtCode = GBLCoRep.ISEC_CoPrintDataField("GASkind1", GASN(ACPMI.MachineM.GASkind))
        Else
            TmpS2.Value = "      －"
            RtCode = GBLCoRep.ISEC_CoPrintDataField("GASkind", TmpS2.Value)
            RtCode = GBLCoRep.ISEC_CoPrintDataField("GASkind1", TmpS2.Value)
        End If

        ' The heating cell mirrors Hc: CapaH goes through an Integer and W_to_kW and gets four
        ' trailing spaces.
        TmpI = ACPMI.MachineM.CapaH
        TmpD = W_to_kW(TmpI)
        TmpW = strform(TmpD, 5, 1) + Space$(4)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Hh", TmpW)

        TmpW = "形  番  " & ACPMI.MachineM.Kataban
        RtCode = GBLCoRep.ISEC_CoPrintDataField("kataban", TmpW)

        TmpW = "台  数  " & CStr(ACPMI.Plan.n)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("Daisuu", TmpW)

        '「外　気　冷　暖　房　能　力　分　担　」

        TmpD = ACPMI.Plan.Hc
        ' REIBOU and DANBOU repeat the plan capacities already printed as Hc-2 and Hh-2, this time
        ' in the outdoor-air section.
        TmpW = strform(W_to_kW(TmpD), 5, 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("REIBOU", TmpW)

        TmpD = ACPMI.Plan.hh
        TmpW = strform(W_to_kW(TmpD), 5, 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("DANBOU", TmpW)

        ''' 工程差
        TmpD = ACPMI.Plan.Kouteisa
        PrnStr = strform(TmpD, 5, 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("KOUTEISAa", PrnStr)

        ''''' 外気推定DB
        TmpD = Gbl_OND.Gbl_Mech_PlanCondMan.soDB(ACPMI.Plan.hour - 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("RD1", Strf(TmpD, 4, 1))

        ''''' 外気推定WB
        TmpD = Gbl_OND.Gbl_Mech_PlanCondMan.soWB(ACPMI.Plan.hour - 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("RD2", Strf(TmpD, 4, 1))

        ''''' 冷房室内WB
        TmpD = Gbl_OND.Gbl_Mech_PlanCondMan.woWB
        ' On this form RD3 carries woWB and RD4 carries woRH with zero decimals, while PrnACPMT28
        ' writes woDB to RD3 and woWB to RD4.
        RtCode = GBLCoRep.ISEC_CoPrintDataField("RD3", Strf(TmpD, 4, 1))

        ''''' 冷房室内RH
        TmpD = Gbl_OND.Gbl_Mech_PlanCondMan.woRH
        RtCode = GBLCoRep.ISEC_CoPrintDataField("RD4", Strf(TmpD, 4, 0))

        ''''' 配管長相当
        TmpD = ACPMI.Plan.haikan
        PrnStr = Strf(TmpD, 3, 0)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("REIBAI", PrnStr)
        ''''' クーリング・マークの出力
        If ACPMI.Plan.EG = 0 Then
            Call DrawCIRCLE(15800, 11800, 120)     '電気のみ使用可能
        Else
            Call DrawCIRCLE(16900, 11800, 120)     '電気以外使用可能
        End If

        ''''でんきマークの出力(50のみ）
        If ACPMI.Plan.Hz = 50 Then
            Call DrawCIRCLE(6900, 11800, 120)
        End If
        ''''でんきマークの出力(60のみ）
        If ACPMI.Plan.Hz = 60 Then
            Call DrawCIRCLE(8500, 11800, 120)
        End If


        ''''' 外気 比
        TmpD = ACPMI.MachineM.OAcr / 100
        ' These are the same ratio cells as in PrnACPMT28: each stored value is divided by 100,
        ' with A and B printed through Strf and C2, C3, E2 and E3 through strform.
        RtCode = GBLCoRep.ISEC_CoPrintDataField("A1", Strf(TmpD, 5, 3))
        TmpD = ACPMI.MachineM.HKcr / 100
        RtCode = GBLCoRep.ISEC_CoPrintDataField("A2", Strf(TmpD, 5, 3))
        TmpD = ACPMI.MachineM.OAhr / 100
        RtCode = GBLCoRep.ISEC_CoPrintDataField("B1", Strf(TmpD, 5, 3))
        TmpD = ACPMI.MachineM.HKhr / 100
        RtCode = GBLCoRep.ISEC_CoPrintDataField("B2", Strf(TmpD, 5, 3))

        ''''' 冷房
        TmpD = ACPMI.Plan.Hc
        RtCode = GBLCoRep.ISEC_CoPrintDataField("C1", strform(W_to_kW(TmpD), 5, 1))
        TmpD = ACPMI.MachineM.OAcr / 100
        PrnStr = strform(TmpD, 5, 3)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("C2", PrnStr)
        TmpD = ACPMI.MachineM.HKcr / 100
        PrnStr = strform(TmpD, 5, 3)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("C3", PrnStr)
        ' C5 and D1 follow PrnACPMT28: the quotient is held in the Integer TmpI and printed with
        ' three decimals, then rounded by RoundExtention and printed with one.
        TmpD = ACPMI.Plan.Hc / (ACPMI.MachineM.OAcr / 100.0) / (ACPMI.MachineM.HKcr / 100.0)
        TmpI = DROUND(TmpD, 1)

        TmpD = W_to_kW(TmpI)
        PrnStr = strform(TmpD, 7, 3)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("C5", PrnStr)


        '''''' ４捨５端 1011
        TmpI = RoundExtention(TmpI, 1)
        TmpD = W_to_kW(TmpI)

        PrnStr = strform(TmpD, 5, 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("D1", PrnStr)

        ''''''  暖房推定時
        TmpD = ACPMI.Plan.hh
        PrnStr = strform(W_to_kW(TmpD), 5, 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("E1", PrnStr)

        ''''' 外気冷暖房負荷率
        TmpD = ACPMI.MachineM.OAhr / 100
        PrnStr = strform(TmpD, 5, 3)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("E2", PrnStr)
        TmpD = ACPMI.MachineM.HKhr / 100
        PrnStr = strform(TmpD, 5, 3)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("E3", PrnStr)

        ' E5 and F1 repeat that sequence for heating, using hh, OAhr and HKhr.
        TmpD = ACPMI.Plan.hh / (ACPMI.MachineM.OAhr / 100.0) / (ACPMI.MachineM.HKhr / 100.0)
        TmpI = DROUND(TmpD, 1)
        TmpD = W_to_kW(TmpI)
        PrnStr = strform(TmpD, 7, 3)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("E5", PrnStr)

        ''''' ４捨５端 1011
        TmpI = RoundExtention(TmpI, 1)
        TmpD = W_to_kW(TmpI)
        PrnStr = strform(TmpD, 5, 1)
        RtCode = GBLCoRep.ISEC_CoPrintDataField("F1", PrnStr)

        ' KATABAN, TREIBOU and TDANBOU repeat the model and rated capacities already printed above
        ' in the equipment section.
        RtCode = GBLCoRep.ISEC_CoPrintDataField("KATABAN", Trim(ACPMI.MachineM.Kataban))
        TmpD = ACPMI.MachineM.CapaC
        RtCode = GBLCoRep.ISEC_CoPrintDataField("TREIBOU", strform(W_to_kW(TmpD), 5, 1))
        TmpD = ACPMI.MachineM.CapaH
        RtCode = GBLCoRep.ISEC_CoPrintDataField("TDANBOU", strform(W_to_kW(TmpD), 5, 1))

        ''メーカー情報再現 in 素材備考欄
        Call gPrintMakerInfo(ACPMI.MakerRecNo, 4, frmMPrn8.gGetIsPrnMKInfo())

        '---<< 計算対象外 >>---
        If (frmMPrn8.ChkCancel() = True) Then
            RtCode = 9
            IX = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            IX = GBLCoRep.ISEC_CoPrintOut(0)
            IX = GBLCoRep.ISEC_ExceptionTerm(0)
        Else
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            Call gDisablePrnByCalc(ACPMI.Plan.KeisanKubun) 'V4.0.0-0 印刷対象外
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

            '''''ページ番号
            Call gPrintHeadFootPageNo()

            IX = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            RtCode = GBLCoRep.ISEC_CoPrintOut(0)

            ''''' プログレスバーの更新
            MeterCNT = MeterCNT + 1
            frmMPrn8.ProgressBar1.Value = Int(MeterCNT / MeterMax * 100)
            frmMPrn8.Refresh()
        End If

        PrnACPMT29N = RtCode

        GBLDebugTrace.ZZExit(FuncName & CShort(RtCode))

    End Function
    ''' <summary>
    ''' Returns "-" plus pcCMultiNum when piMultiONum is 1, and an empty string for any other value.
    ''' This lets callers append it unconditionally.
    ''' </summary>
    Public Function gcGetTsuibanO(ByVal pcCMultiNum As String, ByVal piMultiONum As Short) As String
        ' With pcCMultiNum "3" and piMultiONum 1, the result is "-3".
        If piMultiONum = 1 Then
            gcGetTsuibanO = "-" & pcCMultiNum
        Else
            gcGetTsuibanO = ""
        End If
    End Function

    '27/28複数枚対応
    Public Sub gSetGasName(ByRef GASN() As String)

        ' Only two elements of GASN are set. Each gasID_GHP must lie within the bounds of the
        ' caller's array, which is 0 to 16 here. If both IDs are equal, the second assignment
        ' wins.
        GASN(gRIGAS(1).gasID_GHP) = Trim$(gRIGAS(1).na3)
        GASN(gRIGAS(2).gasID_GHP) = Trim$(gRIGAS(8).na3)
    End Sub

End Module

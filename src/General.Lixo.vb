' Reads one set of per-category values for the current project into small in-memory tables. The
' Type argument decides whether the plain result fields or the "_risk" result fields are read. The
' main database must first hold a RWY_Characteristics row for the global project ID; if it does
' not, the user is warned and the routine returns early. The project database and an Excel
' instance are opened inside a Try, so the Finally block can shut them down on every exit path,
' including that early return.
Option Strict Off
Option Explicit On
Imports ADODB
Partial Module General

    ''' <summary>
    ''' Only the exact value "Normal" selects the plain fields; any other value, including Nothing,
    ''' selects the "_risk" fields.
    ''' </summary>
    Public Sub Lixo(ByVal [Type] As String)

        Dim dbmain As Connection
        Dim dbproject As Connection
        Dim RS1 As Recordset 'Rwy_characteristics
        Dim RS2 As Recordset
        Dim RS3 As Recordset
        Dim rs_result As Recordset
        Dim SQLtext As String
        ' Only slots 1 to 5 are filled, so index 0 stays empty.
        Dim strname(5) As String
        ' The first index is the category (1 to 5, with 6 for the total), and the second is the
        ' row starting at 1, so index 0 is never written in either dimension.
        Dim prob(6, 2) As Double
        Dim flt(6, 2) As Long
        Dim CIAP(6, 2) As String
        Dim OATLS(,) As Single
        Dim CITLS(,) As String

        ' ReDim gives these dynamic arrays the same 7-by-3 shape as the fixed-size arrays above.
        ReDim OATLS(6, 2)
        ReDim CITLS(6, 2)

        dbmain = New Connection
        dbmain.Provider = "Microsoft.Jet.OLEDB.4.0"
        ' The main database is opened before the Try, and the Finally block closes it without
        ' checking, so this open must stay outside the Try.
        dbmain.Open(gdbmainname)
        Dim XLAPP As Microsoft.Office.Interop.Excel.Application = Nothing
        Try

            dbproject = New Connection
            dbproject.Provider = "Microsoft.Jet.OLEDB.4.0"
            dbproject.Open(gdbproject)

            ' Option Strict Off allows the late-bound CreateObject results to be assigned to typed
            ' Recordset variables.
            RS1 = CreateObject("ADODB.Recordset") 'RWY_Characteristics RS
            RS2 = CreateObject("ADODB.Recordset")
            RS3 = CreateObject("ADODB.Recordset")
            rs_result = CreateObject("ADODB.Recordset")

            XLAPP = CreateObject("Excel.Application") 'excel application
            strname(1) = "LDOR"
            strname(2) = "TOOR"
            strname(3) = "LDUS"
            strname(4) = "LDVO"
            strname(5) = "TOVO"

            ' The project ID is joined into the SQL text without quotes, so it must be numeric.
            SQLtext = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
            RS1.Open(SQLtext, dbmain)

            ' EOF right after opening means no row matched. Exit Sub still runs the Finally block.
            If RS1.EOF Then
                MessageBox.Show("Project has not been defined.", "Please load project first.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                RS1.Close()
                Exit Sub
            End If
            RS1.MoveFirst()

            Dim runway As Integer = 0
            ' The row index advances by one after each set of values has been read, so the second
            ' row would go to index 2.
            Dim row As Integer = 1 'first row of excel

            If [Type] = "Normal" Then
                ' Each value is converted implicitly to the array's type, so a null field raises
                ' an exception and the routine leaves through the Finally block.
                prob(1, row) = rs_result.Fields("LDOR_prob").Value
                prob(2, row) = rs_result.Fields("TOOR_prob").Value
                prob(3, row) = rs_result.Fields("LDUS_prob").Value
                prob(4, row) = rs_result.Fields("LDVO_prob").Value
                prob(5, row) = rs_result.Fields("TOVO_prob").Value
                prob(6, row) = rs_result.Fields("Total_prob").Value

                CIAP(1, row) = rs_result.Fields("LDOR_CIAP").Value
                CIAP(2, row) = rs_result.Fields("TOOR_CIAP").Value
                CIAP(3, row) = rs_result.Fields("LDUS_CIAP").Value
                CIAP(4, row) = rs_result.Fields("LDVO_CIAP").Value
                CIAP(5, row) = rs_result.Fields("TOVO_CIAP").Value
                CIAP(6, row) = rs_result.Fields("Total_CIAP").Value

                OATLS(1, row) = rs_result.Fields("LDOR_OATLS").Value
                OATLS(2, row) = rs_result.Fields("TOOR_OATLS").Value
                OATLS(3, row) = rs_result.Fields("LDUS_OATLS").Value
                OATLS(4, row) = rs_result.Fields("LDVO_OATLS").Value
                OATLS(5, row) = rs_result.Fields("TOVO_OATLS").Value
                OATLS(6, row) = rs_result.Fields("Total_OATLS").Value

                CITLS(1, row) = rs_result.Fields("LDOR_CITLS").Value
                CITLS(2, row) = rs_result.Fields("TOOR_CITLS").Value
                CITLS(3, row) = rs_result.Fields("LDUS_CITLS").Value
                CITLS(4, row) = rs_result.Fields("LDVO_CITLS").Value
                CITLS(5, row) = rs_result.Fields("TOVO_CITLS").Value
                CITLS(6, row) = rs_result.Fields("Total_CITLS").Value

                ' The flight counts use the same NOD fields in both branches; only the prob, CIAP,
                ' OATLS and CITLS fields switch to their "_risk" versions.
                flt(1, row) = rs_result.Fields("LDOR_NOD").Value
                flt(2, row) = rs_result.Fields("TOOR_NOD").Value
                flt(3, row) = rs_result.Fields("LDUS_NOD").Value
                flt(4, row) = rs_result.Fields("LDVO_NOD").Value
                flt(5, row) = rs_result.Fields("TOVO_NOD").Value
                flt(6, row) = rs_result.Fields("Total_NOD").Value


            Else

                prob(1, row) = rs_result.Fields("LDOR_prob_risk").Value
                prob(2, row) = rs_result.Fields("TOOR_prob_risk").Value
                prob(3, row) = rs_result.Fields("LDUS_prob_risk").Value
                prob(4, row) = rs_result.Fields("LDVO_prob_risk").Value
                prob(5, row) = rs_result.Fields("TOVO_prob_risk").Value
                prob(6, row) = rs_result.Fields("Total_prob_risk").Value

                CIAP(1, row) = rs_result.Fields("LDOR_CIAP_risk").Value
                CIAP(2, row) = rs_result.Fields("TOOR_CIAP_risk").Value
                CIAP(3, row) = rs_result.Fields("LDUS_CIAP_risk").Value
                CIAP(4, row) = rs_result.Fields("LDVO_CIAP_risk").Value
                CIAP(5, row) = rs_result.Fields("TOVO_CIAP_risk").Value
                CIAP(6, row) = rs_result.Fields("Total_CIAP_risk").Value

                OATLS(1, row) = rs_result.Fields("LDOR_OATLS_risk").Value
                OATLS(2, row) = rs_result.Fields("TOOR_OATLS_risk").Value
                OATLS(3, row) = rs_result.Fields("LDUS_OATLS_risk").Value
                OATLS(4, row) = rs_result.Fields("LDVO_OATLS_risk").Value
                OATLS(5, row) = rs_result.Fields("TOVO_OATLS_risk").Value
                OATLS(6, row) = rs_result.Fields("Total_OATLS_risk").Value

                CITLS(1, row) = rs_result.Fields("LDOR_CITLS_risk").Value
                CITLS(2, row) = rs_result.Fields("TOOR_CITLS_risk").Value
                CITLS(3, row) = rs_result.Fields("LDUS_CITLS_risk").Value
                CITLS(4, row) = rs_result.Fields("LDVO_CITLS_risk").Value
                CITLS(5, row) = rs_result.Fields("TOVO_CITLS_risk").Value
                CITLS(6, row) = rs_result.Fields("Total_CITLS_risk").Value

                flt(1, row) = rs_result.Fields("LDOR_NOD").Value
                flt(2, row) = rs_result.Fields("TOOR_NOD").Value
                flt(3, row) = rs_result.Fields("LDUS_NOD").Value
                flt(4, row) = rs_result.Fields("LDVO_NOD").Value
                flt(5, row) = rs_result.Fields("TOVO_NOD").Value
                flt(6, row) = rs_result.Fields("Total_NOD").Value

            End If

            rs_result.Close()

            row = row + 1

        Finally
            ' The state check avoids closing RS1 a second time when the early-return path has
            ' already closed it.
            If RS1 IsNot Nothing AndAlso RS1.State = ObjectStateEnum.adStateOpen Then RS1.Close()
            ' Quit shuts down the Excel instance started above, so no Excel process keeps running
            ' after the routine ends.
            If XLAPP IsNot Nothing Then XLAPP.Quit()
            If dbproject IsNot Nothing AndAlso dbproject.State = ObjectStateEnum.adStateOpen Then dbproject.Close()
            ' The main database is closed last, after everything that was opened from inside the
            ' Try.
            dbmain.Close()
        End Try

    End Sub
End Module

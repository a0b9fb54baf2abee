Imports Cylaza.Sysatro.CAS.Core
Imports Xunit

''' <summary>
''' The search and the patient-number rule, through the real classes on a database
''' made from the shipped schema.
''' </summary>
Public Class BusinessRulesTests

    ''' <summary>
    ''' Five orders for three patients. The first patient's three orders are inserted out of
    ''' request-date order and have two statuses, so neither the ordering test nor the status filter
    ''' can pass by insertion order alone. The doubled apostrophe is SQL literal quoting.
    ''' </summary>
    Private Const Orders As String = "
        INSERT INTO PATIENT VALUES
            ('0000000001', 'Mary O''Brien', 'Female', 'Irish', 'Olaya', '0551000001'),
            ('0000000002', 'Mary Stone', 'Female', 'British', 'Malaz', '0551000002'),
            ('0000000003', 'Marwan Adel', 'Male', 'Saudi', 'Olaya', '0551000003');
        INSERT INTO RADIOLOGY_ORDER (ORD_NO, PT_NO, REQ_DATE, PDC_DESC, STATUS_CODE, DOC_NAME) VALUES
            ('R1', '0000000001', '2026-01-05 09:00:00', 'X-Ray Chest', 'FR', 'Dr. Sara Nasser'),
            ('R2', '0000000001', '2026-03-05 09:00:00', 'CT Brain', 'FR', 'Dr. Sara Nasser'),
            ('R3', '0000000001', '2026-02-05 09:00:00', 'MRI Knee', 'CA', 'Dr. Sara Nasser'),
            ('R4', '0000000002', '2026-04-05 09:00:00', 'X-Ray Hand', 'FR', 'Dr. Omar Yousef'),
            ('R5', '0000000003', '2026-05-05 09:00:00', 'X-Ray Chest', 'FR', 'Dr. Sara Nasser');"

    <Fact>
    Public Sub SearchTakesEveryFilterTogetherNewestFirst()
        TestDatabase.Create(Orders)
        ' Every filter is set except patient #. The name arrives doubled, as the page sends it,
        ' and is undoubled to match, and LIKE ignores ASCII case. R3 fails on status, R4 on name
        ' and nationality, and R5 on gender and name, which leaves R1 and R2.
        Dim results As DataTable = New RadiologyResultBLL().GetResultView("", "o''brien", "0551", "Female", "iri", "sara", "FR")
        Assert.Equal(2, results.Rows.Count)
        Assert.Equal("R2", results.Rows(0)("ORD_NO"))
        Assert.Equal("R1", results.Rows(1)("ORD_NO"))
        Assert.Equal("Mary O'Brien", results.Rows(0)("PT_NAME"))
        Assert.Equal("Reported", results.Rows(0)("ORD_STATUS"))
        Assert.Equal(New DateTime(2026, 3, 5, 9, 0, 0), results.Rows(0)("REQ_DATE"))
    End Sub

    <Fact>
    Public Sub SearchMatchesThePatientNumberExactlyAndGenderByItsText()
        TestDatabase.Create(Orders)
        Dim bll As New RadiologyResultBLL
        Assert.Equal(3, bll.GetResultView("0000000001", "", "", "", "", "", "").Rows.Count)
        ' Nine digits find nothing because the number is compared exactly, and GetResultView does
        ' no padding of its own.
        Assert.Equal(0, bll.GetResultView("000000000", "", "", "", "", "", "").Rows.Count)
        ' The part "Mar" matches all three names, so the gender text "Male" alone picks out the
        ' one order.
        Assert.Equal("R5", bll.GetResultView("", "Mar", "", "Male", "", "", "").Rows(0)("ORD_NO"))
    End Sub

    <Fact>
    Public Sub SearchWithAValueThatMatchesNothingFindsNothing()
        TestDatabase.Create(Orders)
        ' Each value matches some order on its own, but no order matches all of them together.
        Assert.Equal(0, New RadiologyResultBLL().GetResultView("", "Mary", "", "", "", "Yousef", "CA").Rows.Count)
    End Sub

    <Fact>
    Public Sub PatientNumberDigitsArePaddedToTenAndOtherInputIsKept()
        Dim bll As New PatientBLL
        Assert.Equal("0000000123", bll.PatientNumberConvert("123"))
        Assert.Equal("1234567890", bll.PatientNumberConvert("1234567890"))
        ' Eleven digits exceed the pattern's ten, and a space is not a digit, so both come back
        ' unchanged.
        Assert.Equal("12345678901", bll.PatientNumberConvert("12345678901"))
        Assert.Equal("A123", bll.PatientNumberConvert("A123"))
        Assert.Equal("12 3", bll.PatientNumberConvert("12 3"))
    End Sub
End Class

Imports Cylaza.Mediware.CAS.Domain
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>Reads and saves lab results of the bills' test lines.</summary>
    Public Class LabResultBLL
        ''' <summary>
        ''' When the hospital and lab have no parameter row, both properties of the returned setting
        ''' stay Nothing.
        ''' </summary>
        Public Function GetLabParameter(ByVal hoCode As String, ByVal lbCode As String) As LABParameterSettingDTO
            Dim setting As New LABParameterSettingDTO
            Dim tb As DataTable = Db.Fill("SELECT worklist_required, sc_required FROM lab_parameter WHERE ho_code = @p0 AND lb_code = @p1", hoCode, lbCode)
            If tb.Rows.Count > 0 Then
                ' Only the first row is read if several match.
                setting.WorkListRequired = tb.Rows(0)("worklist_required")
                setting.SCRequired = tb.Rows(0)("sc_required")
            End If
            Return setting
        End Function

        Public Function GetSampleAndWorkNum(ByVal bmcSlno As String, ByVal bmcCnt As String, ByVal testCode As String, ByVal testGroup As String) As DataTable
            ' The bill is joined only for its billed date; no row comes back when the test line
            ' does not exist.
            Return Db.Fill("SELECT b.billed_dt AS BilledDT, t.work_num AS WorkNum, t.sample_num AS SampleNum FROM bill_test t JOIN bill b ON b.bmc_slno = t.bmc_slno " &
                           "WHERE t.bmc_slno = @p0 AND t.bmc_cnt = @p1 AND t.tsc_pdcodesub = @p2 AND t.pd_code = @p3", bmcSlno, bmcCnt, testCode, testGroup)
        End Function

        Public Function GetHeaderDetailsForResultScreen(ByVal bmcSlno As String) As DataTable
            ' The left join keeps bills without a doctor, with null doctor columns, while the
            ' inner joins drop a bill whose patient or hospital row is missing; the CASE maps M, F
            ' and T to words and anything else, null included, to "Other", e.g. the seeded 'M'
            ' gives "Male". PatientAge repeats the year age.
            Return Db.Fill("SELECT b.bm_no, p.patient_no AS PatientNo, b.bmc_ipop, p.patient_name AS PatientName, d.doctor_name AS DoctorName, d.doctor_code AS DoctorCode, " &
                           "p.sex_code AS PatientSexCode, CASE p.sex_code WHEN 'M' THEN 'Male' WHEN 'F' THEN 'Female' WHEN 'T' THEN 'Transgender' ELSE 'Other' END AS PatientSexName, " &
                           "p.ptn_yearage, p.ptn_monthage, p.ptn_dayage, p.ptn_yearage AS PatientAge, h.hospital_name AS HospitalName, h.hospital_code AS HospitalCode " &
                           "FROM bill b JOIN patient p ON p.patient_no = b.patient_no LEFT JOIN doctor d ON d.doctor_code = b.doctor_code " &
                           "JOIN hospital h ON h.hospital_code = b.hospital_code WHERE b.bmc_slno = @p0", bmcSlno)
        End Function

        Public Function GetExistingSemenAnalysisResult(ByVal bmcSlno As String, ByVal bmcCnt As String, ByVal testCode As String) As DataTable
            ' Here the sub code column is pd_codesub, while bill_test names it tsc_pdcodesub; the
            ' test group is not part of this key.
            Return Db.Fill("SELECT * FROM semen_analysis WHERE bmc_slno = @p0 AND bmc_cnt = @p1 AND pd_codesub = @p2", bmcSlno, bmcCnt, testCode)
        End Function

        Public Function GetProvionalAndHideStatus(ByVal bmcSlno As String, ByVal bmcCnt As String, ByVal testCode As String, ByVal testGroup As String) As DataTable
            ' COALESCE turns a null status into an empty string, so callers can compare it without
            ' a null check; the hide flag and technician can still be null.
            Return Db.Fill("SELECT COALESCE(tsc_resultstatus, '') AS ProvisionalResult, tsc_resulthide AS HideResult, tsc_labtech AS LabTech FROM bill_test " &
                           "WHERE bmc_slno = @p0 AND bmc_cnt = @p1 AND tsc_pdcodesub = @p2 AND pd_code = @p3", bmcSlno, bmcCnt, testCode, testGroup)
        End Function

        Public Function GetLabTechFromCode(ByVal ltCode As String) As String
            Dim tb As DataTable = Db.Fill("SELECT ltc_desc FROM lab_technician WHERE lt_code = @p0", ltCode)
            ' An unknown technician code yields an empty string, not Nothing.
            Return If(tb.Rows.Count > 0, tb.Rows(0)("ltc_desc").ToString(), "")
        End Function

        Public Function GetDefaultLabTechnician(ByVal userCode As String) As DataTable
            ' A user may own several technician rows; all of them are returned.
            Return Db.Fill("SELECT lt_code, ltc_desc FROM lab_technician WHERE user_code = @p0", userCode)
        End Function

        ''' <summary>Action "I" inserts the result, "U" updates the one of dto.SerialNo; both mark the test line entered.</summary>
        Public Function SaveSemenAnalysisResult(ByVal dto As SemenAnalysisDto, ByVal action As String) As SemenAnalysisDto
            ' Key of the test line, bound as @p0 to @p2 in both the locking select and the final
            ' bill_test update.
            Dim key() As Object = {dto.BillNo, dto.BmcCnt, dto.PdSubCode}
            ' One transaction covers the check, the result write and the status update; every
            ' early Return leaves the Using without Commit, so disposing the transaction rolls it
            ' back and nothing is written.
            Using con As NpgsqlConnection = Db.Connect(), tran As NpgsqlTransaction = con.BeginTransaction()
                Dim line As New DataTable
                ' FOR UPDATE locks the test line until the transaction ends, so a second save of
                ' the same line waits here instead of passing the verified check at the same time.
                Using adapter As New NpgsqlDataAdapter(Db.Command(con, tran, "SELECT test_name, tsc_verified FROM bill_test WHERE bmc_slno = @p0 AND bmc_cnt = @p1 AND tsc_pdcodesub = @p2 FOR UPDATE", key))
                    adapter.Fill(line)
                End Using
                ' Status "F" with no remark means the test line was not found.
                If line.Rows.Count = 0 Then
                    dto.ReturnStatus = "F"
                    Return dto
                End If
                ' Status "C" carries the test name in ReturnRemark for the caller's message, e.g.
                ' "Cannot save the result, Semen Analysis is already verified".
                If line.Rows(0)("tsc_verified") = "Y" Then
                    dto.ReturnStatus = "C"
                    dto.ReturnRemark = line.Rows(0)("test_name")
                    Return dto
                End If
                ' The order must match ResultColumns one to one, because the value at index i
                ' becomes @pi and fills the i-th column; e.g. dto.Colour at index 12 lands in
                ' colour.
                Dim values() As Object = {dto.BillNo, dto.BmcCnt, dto.PdCode, dto.PdSubCode, dto.MultiHospitalCode, dto.OuCode, dto.UserCode, dto.EntryDate, dto.EntryDone,
                    dto.ProvisionalDiagnosis, dto.CollectedDateTime, dto.ExaminedDateTime, dto.Colour, dto.Odour, dto.Liquification, dto.Volume, dto.Viscosity, dto.Reaction,
                    dto.ActivelyMotileFirstHR, dto.ActivelyMotileSecondHR, dto.ModeratelyMotileFirstHR, dto.ModeratelyMotileSecondHR,
                    dto.SluggishlyMotileFirstHR, dto.SluggishlyMotileSecondHR, dto.NonMotileFirstHR, dto.NonMotileSecondHR,
                    dto.NormalFormsValue, dto.NormalFormsRange, dto.AbnormalFormValue, dto.AbnormalFormRange, dto.GiantHead, dto.DoubleHead, dto.MicroHead, dto.LongNeck, dto.LongBifidTail,
                    dto.PusCellsCount, dto.PusCellsUnit, dto.PusCellsNormal, dto.RBCsCount, dto.RBCsUnit, dto.RBCsNormal, dto.ParasitesCount, dto.ParasitesUnit, dto.ParasitesNormal,
                    dto.EpithCellsCount, dto.EpithCellsUnit, dto.EpithCellsNormal, dto.ImmatureCellsCount, dto.ApproxSpermCount, dto.ApproxSpermUnit, dto.ApproxSpermNormal,
                    dto.AbsoluteSpermCount, dto.AbsoluteSpermUnit, dto.AbsoluteSpermNormal, dto.FructEstimationCount, dto.FructEstimationNormal, dto.Comments, dto.ClinicDetails,
                    dto.SAC_OVAL, dto.SAC_OVALRANGE, dto.SAC_ROUND, dto.SAC_ROUNDRANGE, dto.SAC_DOUBLE, dto.SAC_TAPERING, dto.SAC_RUDIMENTARY, dto.SAC_SPERMAUG, dto.SAC_SPERMAUGNORMAL}
                ' Builds "@p0, @p1, ..." with one placeholder per value, so adding a column means
                ' growing ResultColumns and this array together.
                Dim parameters As String = String.Join(", ", Enumerable.Range(0, values.Length).Select(Function(i) "@p" & i))
                Dim sql As String
                If action = "I" Then
                    ' Any action other than "I" takes the update branch.
                    sql = "INSERT INTO semen_analysis (" & ResultColumns & ") VALUES (" & parameters & ")"
                Else
                    ' The row-value SET assigns each column from the placeholder in the same
                    ' position; the serial goes in the next free placeholder, e.g. with n values
                    ' it is @pn.
                    sql = "UPDATE semen_analysis SET (" & ResultColumns & ") = (" & parameters & ") WHERE smn_slno = @p" & values.Length
                    ' Appending the serial last puts it at index values.Length as it was before
                    ' the append, which is exactly the placeholder named in the WHERE clause.
                    values = values.Concat({CInt(dto.SerialNo)}).ToArray()
                End If
                ' Exactly one affected row is required; an update whose serial matches no row
                ' returns "F" and, with no Commit, the transaction is rolled back.
                If Db.Command(con, tran, sql, values).ExecuteNonQuery() <> 1 Then
                    dto.ReturnStatus = "F"
                    Return dto
                End If
                ' The key fills @p0 to @p2 and the five appended values fill @p3 to @p7; a
                ' provisional result stores "P", otherwise "E", and the technician column takes
                ' dto.EntryDone.
                Db.Command(con, tran, "UPDATE bill_test SET tsc_entry = 'Y', tsc_resultstatus = @p3, tsc_resulthide = @p4, tsc_labtech = @p5, tsc_entryuser = @p6, tsc_entrydt = @p7 " &
                           "WHERE bmc_slno = @p0 AND bmc_cnt = @p1 AND tsc_pdcodesub = @p2", key.Concat({If(dto.ProvisionalResult = "Y", "P", "E"), dto.HideResult, dto.EntryDone, dto.UserCode, dto.EntryDate}).ToArray()).ExecuteNonQuery()
                ' Commit runs only after both writes succeed, so an exception before it leaves the
                ' result and the line status unchanged.
                tran.Commit()
            End Using
            ' "T" is set only on the committed path.
            dto.ReturnStatus = "T"
            Return dto
        End Function

        ''' <summary>
        ''' Shared by the insert and the update; its order is the contract with the values array in
        ''' SaveSemenAnalysisResult.
        ''' </summary>
        Private Const ResultColumns As String = "bmc_slno, bmc_cnt, pd_code, pd_codesub, multi_hospital_code, ou_code, user_code, entry_date, entry_done, " &
            "prov_diag, smn_collctdt, smn_examndt, colour, odour, liquification, volume, viscosity, reaction, " &
            "act_motle_first, act_motle_second, mod_motle_first, mod_motle_second, slug_motle_first, slug_motle_second, non_motle_first, non_motle_second, " &
            "normal_forms, normfrom_range, abnormal_forms, abnormfrom_range, giant_head, double_head, micro_head, long_neck, long_bifid_tail, " &
            "pus_cells, puc_cells_unit, puc_cells_normal, rbcs, rbcs_unit, rbcs_normal, parasites, parasites_unit, parasites_normal, " &
            "epith_cells, epith_cells_unit, epith_cells_normal, immature_cells, approx_sperm, aprx_sperm_unit, aprx_sperm_normal, " &
            "abs_sperm_count, abs_sperm_unit, abs_sperm_normal, fruct_estimation, fruct_estimation_normal, smn_comments, clinic_details, " &
            "sac_oval, sac_ovalrange, sac_round, sac_roundrange, sac_double, sac_tapering, sac_rudimentary, sac_spermaug, sac_spermaugnormal"

        ''' <summary>The bill's entered results in a lab; the condition is SQL on TESTRESULT, the test line, appended as given.
        ''' The result screen passes the patient and sample numbers empty and the three flags False: they are not used here.</summary>
        Public Function GetResultVerification(ByVal patientNo As String, ByVal lbCode As String, ByVal condition As String, ByVal hoCode As String, ByVal bmcSlno As String,
                                              ByVal sampleNo As String, ByVal verifiedOnly As Boolean, ByVal pendingOnly As Boolean, ByVal printedOnly As Boolean) As DataTable
            ' Only entered lines of the given lab, hospital and bill come back; the condition text
            ' follows these filters, so it has to start with an operator such as AND.
            Return Db.Fill("SELECT TESTRESULT.tsc_printed, TESTRESULT.tsc_resulthide, TESTRESULT.bmc_slno, TESTRESULT.bmc_cnt, b.bm_no, TESTRESULT.pd_code, TESTRESULT.tsc_pdcodesub, " &
                           "TESTRESULT.pdc_testreptype AS pdc_reptype, TESTRESULT.pg_code, TESTRESULT.smc_slno FROM bill_test TESTRESULT JOIN bill b ON b.bmc_slno = TESTRESULT.bmc_slno " &
                           "WHERE TESTRESULT.tsc_entry = 'Y' AND TESTRESULT.lb_code = @p0 AND b.hospital_code = @p1 AND TESTRESULT.bmc_slno = @p2 " & condition, lbCode, hoCode, bmcSlno)
        End Function

        Public Function GetSelectedResultForTempPrint(ByVal bmcSlno As String) As DataTable
            ' There is no lab or hospital filter here: every entered line of the bill comes back,
            ' ordered by line count, e.g. 1 then 2.
            Return Db.Fill("SELECT t.tsc_printed, t.tsc_resulthide AS tsc_resulthideParam, t.bmc_slno, t.bmc_cnt, b.bm_no, t.pd_code, t.tsc_pdcodesub, t.pdc_testreptype, t.pg_code, t.smc_slno " &
                           "FROM bill_test t JOIN bill b ON b.bmc_slno = t.bmc_slno WHERE t.tsc_entry = 'Y' AND t.bmc_slno = @p0 ORDER BY t.bmc_cnt", bmcSlno)
        End Function
    End Class
End Namespace

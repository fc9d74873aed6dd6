Imports MySql.Data.MySqlClient

''' <summary>
''' The Create Amortization tab's buttons as the program runs them, on the tests' data: loan 1 of
''' project 1 is 12,000.00 at 12% a year for 12 months, monthly, add-on, first paid 2024-02-15.
''' </summary>
Public Class AmortizationTests

    ''' <summary>
    ''' Inserts a loan into project 1 with a fixed amount of 10,000, rate 12 and 12 terms, so the
    ''' loans a test adds differ only in mode of payment, the diminishing and add-on flags, the
    ''' first payment date and the maturity.
    ''' </summary>
    Private Shared Sub AddLoan(ByVal idloan As Integer, ByVal idmodepayment As Integer, ByVal diminishing As Integer, ByVal addon As Integer,
                               ByVal firstPayDate As String, ByVal maturity As String)
        ' Each call opens its own connection, so the row is written before the test goes on to
        ' click any button.
        Using cn As New MySqlConnection(TestDb.Login(TestDb.Name()))
            cn.Open()
            ' Only the loan-specific values go in as parameters; the other ids and the grant date
            ' are the same for every added loan.
            Dim cmd As New MySqlCommand("INSERT INTO loan (idloan, idproject, iddoc_num, idgl4, idclient, idmodepayment, date_granted, first_paydate, maturity, " &
                                        "loan_amount, interest_rate, terms, diminishing, addon) VALUES (@idloan, 1, 18, 3, 2, @idmodepayment, " &
                                        "'2024-03-01', @first_paydate, @maturity, 10000, 12, 12, @diminishing, @addon)", cn)
            cmd.Parameters.AddWithValue("@idloan", idloan)
            cmd.Parameters.AddWithValue("@idmodepayment", idmodepayment)
            cmd.Parameters.AddWithValue("@first_paydate", firstPayDate)
            cmd.Parameters.AddWithValue("@maturity", maturity)
            cmd.Parameters.AddWithValue("@diminishing", diminishing)
            cmd.Parameters.AddWithValue("@addon", addon)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' The column named (principal or interest) of the loan's payments, in order.
    Private Shared Function Amounts(ByVal idloan As Integer, ByVal column As String) As Decimal()
        ' Only the loan id is a parameter; the column name is spliced into the text, so callers
        ' pass a plain column name.
        Dim dt As New DataTable
        ' The pay_order > 0 filter leaves out the opening row (pay_order 0), and ordering by
        ' pay_order makes index 0 the first payment.
        Using da As New MySqlDataAdapter("SELECT " & column & " FROM amort WHERE idloan = @idloan AND pay_order > 0 ORDER BY pay_order", TestDb.Login(TestDb.Name()))
            da.SelectCommand.Parameters.AddWithValue("@idloan", idloan)
            da.Fill(dt)
        End Using
        ' Only the first column is read; each value is converted with CDec.
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))).ToArray()
    End Function

    ''' <summary>
    ''' Formats a date scalar as yyyy-MM-dd text, so payment dates and maturities compare as plain
    ''' strings.
    ''' </summary>
    Private Shared Function Value(ByVal sql As String) As String
        Return Format(TestDb.Scalar(sql), "yyyy-MM-dd")
    End Function

    ''' <summary>
    ''' Loan 1 is the seeded add-on loan, loan 2 is diminishing, loan 3 is add-on but already has a
    ''' schedule row, and loan 4 is add-on with no maturity; one click must deal with all of them.
    ''' </summary>
    <Fact>
    Public Sub CreateAmortizationWritesAddOnAndDiminishingSchedulesAndLeavesScheduledLoans()
        Dim f = StartMainForm()
        AddLoan(2, 4, 1, 0, "2024-04-01", "2025-03-01")
        AddLoan(3, 4, 0, 1, "2024-04-01", "2025-03-01")
        ' A loan with no maturity yet shows it blank and gets its schedule and maturity.
        AddLoan(4, 4, 0, 1, "2024-04-01", Nothing)
        ' Loan 3 already has one schedule row, and the count check later shows that the button
        ' left it as it was.
        TestDb.Exec("INSERT INTO amort (idproject, idloan, pay_order, date_payment, amount, principal, interest, balance) VALUES (1, 3, 1, '2024-04-01', 12000, 12000, 0, 0)")
        Click(f.CreateAmortizationButton)

        ' Add-on: 12,000 x 12% x 1 year = 1,440 spread over 12 payments of 1,000 + 120.
        Dim prin = Amounts(1, "principal"), intr = Amounts(1, "interest")
        ' Twelve rows are written, one for each term.
        Assert.Equal(12, prin.Length)
        Assert.Equal(12000D, prin.Sum())
        Assert.All(intr, Sub(d) Assert.Equal(120D, d))
        Assert.Equal("2024-02-15", Value("SELECT date_payment FROM amort WHERE idloan = 1 AND pay_order = 1"))
        ' The maturity is set to the date of the twelfth payment, eleven monthly steps after the
        ' first payment date.
        Assert.Equal("2025-01-15", Value("SELECT maturity FROM loan WHERE idloan = 1"))
        ' For an add-on loan, the loan row stores the per-payment figures: 1,000 principal + 120
        ' interest = 1,120 amortization.
        Assert.Equal("1120.00|1000.00|120.00", TestDb.Scalar("SELECT CONCAT_WS('|', amortization, principal, interest) FROM loan WHERE idloan = 1"))

        ' Diminishing: 1% a month on the balance of 10,000, equal payments of 888.49, the last one
        ' taking what the rounding left.
        prin = Amounts(2, "principal") : intr = Amounts(2, "interest")
        Assert.Equal(10000D, prin.Sum())
        ' The first month's interest is 10,000 × 12% / 12 = 100.
        Assert.Equal(100D, intr(0))
        ' Each later month's interest must be below the one before it, because it is charged on a
        ' falling balance.
        For i = 1 To 11
            Assert.True(intr(i) < intr(i - 1))
        Next
        ' For a diminishing loan, the loan row stores only the equal payment; its principal and
        ' interest fields stay at 0.00.
        Assert.Equal("888.49|0.00|0.00", TestDb.Scalar("SELECT CONCAT_WS('|', amortization, principal, interest) FROM loan WHERE idloan = 2"))
        ' This matches the last of twelve monthly payments counted from the first payment date.
        Assert.Equal("2025-03-01", Value("SELECT maturity FROM loan WHERE idloan = 2"))

        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM amort WHERE idloan = 3"))
        ' Loan 4 started with no maturity and now has the same last-payment date as loans 2 and 3,
        ' which share its first payment date.
        Assert.Equal("2025-03-01", Value("SELECT maturity FROM loan WHERE idloan = 4"))
        ' Control state is read through RunUi, on the form's own thread; after Create
        ' Amortization, Change Date Only is enabled.
        RunUi(Sub() Assert.True(f.ChangeDateOnlyButton.Enabled))
        ' Messages collects the text of each message box the program shows.
        Assert.Contains("Create Amortization completed successfully!", Messages)
    End Sub

    ''' <summary>
    ''' Loan 2 is weekly (mode 2); its stored maturity is far from its schedule, and its schedule
    ''' rows are inserted directly: an opening row plus two payments of 5,000.
    ''' </summary>
    <Fact>
    Public Sub MaturityIsTheLastPaymentAndChangeDateStepsFromTheFirstPaymentDate()
        Dim f = StartMainForm()
        AddLoan(2, 2, 0, 1, "2024-04-01", "2030-01-01")
        TestDb.Exec("INSERT INTO amort (idproject, idloan, pay_order, date_payment, amount, principal, interest, balance) VALUES " &
                    "(1, 2, 0, '2024-03-01', 0, 0, 0, 10000), (1, 2, 1, '2024-05-01', 5000, 5000, 0, 5000), (1, 2, 2, '2024-06-01', 5000, 5000, 0, 0)")
        ' Before any Create Amortization, Change Date Only starts disabled.
        RunUi(Sub() Assert.False(f.ChangeDateOnlyButton.Enabled))
        ' Update Maturity Date Only copies the date of the loan's last payment into its maturity,
        ' and leaves loan 1's maturity unchanged.
        Click(f.UpdateMaturityDateOnlyButton)
        Assert.Equal("2024-06-01", Value("SELECT maturity FROM loan WHERE idloan = 2"))
        Assert.Equal("2025-01-15", Value("SELECT maturity FROM loan WHERE idloan = 1"))

        ' Weekly: payment 1 on the first payment date, payment 2 a week later; the opening row stays.
        Click(f.CreateAmortizationButton)
        ' Create Amortization, run just before, is what enables this button; loan 2 already has
        ' its rows, so only their dates are expected to change.
        Click(f.ChangeDateOnlyButton)
        Assert.Equal("2024-03-01", Value("SELECT date_payment FROM amort WHERE idloan = 2 AND pay_order = 0"))
        Assert.Equal("2024-04-01", Value("SELECT date_payment FROM amort WHERE idloan = 2 AND pay_order = 1"))
        ' Weekly stepping: payment 2 falls seven days after payment 1, which sits on the first
        ' payment date.
        Assert.Equal("2024-04-08", Value("SELECT date_payment FROM amort WHERE idloan = 2 AND pay_order = 2"))
        ' The maturity follows the new last payment date instead of keeping the value set before.
        Assert.Equal("2024-04-08", Value("SELECT maturity FROM loan WHERE idloan = 2"))
        ' Only dates moved: the principal still totals 5,000 + 5,000.
        Assert.Equal(10000D, Amounts(2, "principal").Sum())
        Assert.Equal("2025-01-15", Value("SELECT maturity FROM loan WHERE idloan = 1"))
    End Sub

End Class

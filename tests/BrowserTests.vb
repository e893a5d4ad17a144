Imports System.IO
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI

''' <summary>A user works the page in Debian's headless Chromium (with Debian's chromedriver) against the started site.</summary>
Public Class BrowserTests
    Implements IDisposable

    Private ReadOnly driver As ChromeDriver

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts on a freshly reset database
    ''' with its own browser.
    ''' </summary>
    Public Sub New()
        TestDatabase.Reset()
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        ' These flags let Chromium run without a display or sandbox and keep it from making
        ' background network calls while a test runs.
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-dev-shm-usage", "--window-size=1400,900",
            "--disable-background-networking", "--disable-component-update", "--disable-sync", "--no-first-run")
        driver = New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
    End Sub

    ''' <summary>
    ''' xUnit calls Dispose after each test. Quit closes the browser and the driver process, so none
    ''' of them outlive the test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        driver.Quit()
    End Sub

    ''' <summary>Waits up to ten seconds for the text to become the expected one, and gives the last text read.</summary>
    Private Function WaitFor(ByVal expected As String, ByVal read As Func(Of String)) As String
        Dim seen As String = Nothing
        ' 100 attempts, 100 ms apart, give about ten seconds.
        For attempt = 1 To 100
            Try
                ' The page redraws rows while it loads, so an element found a moment earlier can
                ' go stale. That attempt is skipped and tried again.
                seen = read()
                If seen = expected Then Exit For
            Catch ex As StaleElementReferenceException
            End Try
            Threading.Thread.Sleep(100)
        Next
        ' On a timeout the last text read comes back, so the Assert that follows reports what the
        ' page actually showed.
        Return seen
    End Function

    Private Function Texts(ByVal selector As String) As String
        ' Only displayed elements count, so rows that are hidden, such as those on another pager
        ' page, are left out.
        Return String.Join(",", driver.FindElements(By.CssSelector(selector)).Where(Function(e) e.Displayed).Select(Function(e) e.Text.Trim()))
    End Function

    Private Function Values(ByVal selector As String) As String
        ' Unlike Texts, this reads every match, hidden ones included, and takes the value
        ' attribute rather than the text.
        Return String.Join(",", driver.FindElements(By.CssSelector(selector)).Select(Function(e) e.GetAttribute("value")))
    End Function

    Private Sub Click(ByVal selector As String, Optional ByVal index As Integer = 0)
        driver.FindElements(By.CssSelector(selector))(index).Click()
    End Sub

    ''' <summary>
    ''' Matches the number cells of the indent table by any id that contains tdindnumb.
    ''' </summary>
    Private Const IndentNumbers As String = "#tblIndent td[id*='tdindnumb']"
    ''' <summary>
    ''' Matches names ending in $txtSupplierbind, which is the suffix the naming container gives
    ''' each row's supplier box.
    ''' </summary>
    Private Const Suppliers As String = "[name$='$txtSupplierbind']"

    Private Sub SignIn()
        ' Without a session, opening the page sends the browser to the sign-in form, which this
        ' method then fills and submits.
        driver.Navigate().GoToUrl(Browser.PageUrl)
        driver.FindElement(By.Name("UserCode")).SendKeys("U1")
        driver.FindElement(By.Name("HoCode")).SendKeys("H1")
        driver.FindElement(By.Name("StoreCounter")).SendKeys("ST1")
        Click("#btnSignIn")
    End Sub

    <Fact>
    Public Sub TheIndentListIsPagedTenRowsAtATime()
        ' Twelve indents, X01 to X12, are added for today. With the pending IN001 and IN002 that
        ' makes 14 rows: ten on page 1 and four on page 2.
        TestDatabase.Scalar("INSERT INTO indent (in_no, ind_date, st_code) SELECT 'X' || lpad(g::text, 2, '0'), current_date, 'ST1' FROM generate_series(1, 12) g")
        SignIn()
        Assert.Equal("IN001,IN002,X01,X02,X03,X04,X05,X06,X07,X08", WaitFor("IN001,IN002,X01,X02,X03,X04,X05,X06,X07,X08", Function() Texts(IndentNumbers)))
        Click(".pager .next")
        Assert.Equal("X09,X10,X11,X12", Texts(IndentNumbers))
        Assert.Equal("Page 2 of 2", Texts(".pager span"))
    End Sub

    <Fact>
    Public Sub AUserListsChoosesSuppliersAndSaves()
        SignIn()
        Assert.Equal("IN001,IN002", WaitFor("IN001,IN002", Function() Texts(IndentNumbers)))

        ' The calendar writes the day picked as dd/mm/yyyy; Show lists the processed indents of the range.
        Click("#txtTo")
        ' jQuery UI marks today's cell with ui-state-highlight, so this picks today.
        Click(".ui-datepicker-calendar a.ui-state-highlight")
        Assert.Equal(Date.Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture), Values("#txtTo"))
        ' Processed lists only IN005, which already has a quotation. Pending brings back IN001 and
        ' IN002.
        Call New SelectElement(driver.FindElement(By.Id("cmbListType"))).SelectByText("Processed")
        Click("#btnShow")
        Assert.Equal("IN005", WaitFor("IN005", Function() Texts(IndentNumbers)))
        Call New SelectElement(driver.FindElement(By.Id("cmbListType"))).SelectByText("Pending")
        Click("#btnShow")
        Assert.Equal("IN001,IN002", WaitFor("IN001,IN002", Function() Texts(IndentNumbers)))

        ' Checking an indent lists its items and shows its auto-generate image.
        Click("#tblIndent input[type=checkbox]")
        Assert.Equal("Paracetamol 500,Cough Syrup", WaitFor("Paracetamol 500,Cough Syrup", Function() Values("[name$='$TxtItembind']")))
        Assert.True(driver.FindElement(By.CssSelector("#tblIndent .imgauto")).Displayed)

        ' By hand: the popup shows the item's figures, and OK writes the supplier chosen into the row.
        Click(".imgmanual")
        ' Quantity 100 at rate 2.500 gives 250.00. The rate shows three decimals and the total
        ' two.
        Assert.Equal({"Paracetamol 500", "100", "2.500", "250.00"}, {Texts("#lblitem"), Values("#txtqty"), Values("#txtRate"), Texts("#lbltotal")})
        Call New SelectElement(driver.FindElement(By.Id("drpSuplr"))).SelectByText("Apex Pharma")
        Click("#btnManualOk")
        Assert.False(driver.FindElement(By.Id("divManual")).Displayed)
        ' The trailing comma is the second row, whose supplier is still empty.
        Assert.Equal("Apex Pharma,", Values(Suppliers))
        Assert.Equal("S1,", Values("[name$='$txtSupplierbindhidden']"))

        ' The same for all, then each item's last quotation (only the paracetamol has one).
        Click(".imgreset")
        ' Set-for-all copies the first row's supplier into every row.
        Assert.Equal("Apex Pharma,Apex Pharma", Values(Suppliers))
        Click("#tblIndent .imgauto")
        ' Auto sets the paracetamol row to the supplier of its last quotation. The syrup row has
        ' no quotation, so it keeps Apex Pharma.
        Assert.Equal("Bright Meds,Apex Pharma", WaitFor("Bright Meds,Apex Pharma", Function() Values(Suppliers)))
        ' Calls the page's numOnly directly with three key events; the first and third must be
        ' accepted and the second rejected.
        Assert.Equal({True, False, True}, CType(driver.ExecuteScript("return [numOnly({which: 49}), numOnly({which: 65}), numOnly({which: 46})];"), IEnumerable(Of Object)).Cast(Of Boolean)())

        Click("#saveBTN")
        Assert.Equal("Data saved Successfully", WaitFor("Data saved Successfully", Function() Texts("#divMessage")))
        Assert.Equal("IN002", WaitFor("IN002", Function() Texts(IndentNumbers)))
        ' Saving stores one link for each of indent 1's two items, and the indent drops off the
        ' pending list.
        Assert.Equal(2L, TestDatabase.Scalar("SELECT count(*) FROM quotation_link WHERE inc_slno = 1"))
        driver.GetScreenshot().SaveAsFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "saved.png"))
    End Sub
End Class

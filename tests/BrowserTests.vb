Imports System.IO
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI

''' <summary>The page's scripts and client-side checks, in headless Chromium.</summary>
<Collection("page")>
Public Class BrowserTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test gets its own profile folder, which
    ''' Dispose deletes along with the browser.
    ''' </summary>
    Private ReadOnly profile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
    Private ReadOnly browser As ChromeDriver

    ''' <summary>
    ''' The page argument is not used; taking it makes xUnit start the shared ServedPage fixture
    ''' before this constructor loads the page.
    ''' </summary>
    Public Sub New(ByVal page As ServedPage)
        Dim options As New ChromeOptions() With {.BinaryLocation = "/usr/bin/chromium"}
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run", "--disable-background-networking",
                             "--disable-component-update", "--disable-sync", "--user-data-dir=" & profile)
        browser = New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
        browser.Navigate().GoToUrl(ServedPage.Url)
    End Sub

    Private Function Field(ByVal id As String) As IWebElement
        ' Controls inside the content placeholder render with this prefix on their ids, so callers
        ' pass only the bare control id.
        Return browser.FindElement(By.Id("ctl00_CPH_HelpDesk_" & id))
    End Function

    Private Sub Choose(ByVal list As String, ByVal value As String)
        ' Picks the option by its value, not its text, and the value is quoted in single quotes,
        ' so it must not contain one.
        Field(list).FindElement(By.CssSelector("option[value='" & value & "']")).Click()
    End Sub

    <Fact>
    Public Sub ChoosingOnMaturityDisablesThePaymentFrequencyAndPeriodicEnablesIt()
        Choose("uxInterestCalculationMethod", "2")
        ' Picking a product posts the page back and replaces its elements, so the wait ignores
        ' stale-element errors while it polls for up to 20 seconds until the profit-share list is
        ' enabled.
        Dim wait As New WebDriverWait(browser, TimeSpan.FromSeconds(20))
        wait.IgnoreExceptionTypes(GetType(StaleElementReferenceException))
        wait.Until(Function(driver) Field("uxProfitSahre").Enabled)

        ' The frequency checks run straight after each click, with no wait, so the list must
        ' change in the browser without a postback.
        Choose("uxProfitSahre", "1463")
        Assert.False(Field("uxFrequency").Enabled)
        Choose("uxProfitSahre", "1461")
        Assert.True(Field("uxFrequency").Enabled)
    End Sub

    <Fact>
    Public Sub SubmittingAnEmptyFormAlertsTheValidatorsMessagesAndDoesNotPost()
        ' The flag lives only on the current page, so if the form posted, the reloaded page would
        ' lack it and the last assertion would fail.
        browser.ExecuteScript("window.notPosted = true;")
        Field("uxFinish").Click()

        ' SwitchTo().Alert throws when no alert is open, so a submit that raises no alert fails
        ' the test here.
        Dim alert As IAlert = browser.SwitchTo().Alert()
        Dim message As String = alert.Text
        alert.Accept()
        Assert.StartsWith("Please refer following error(s).", message)
        For Each expected As String In {"Please Select Product", "Please Enter FD Amount", "Select From Date", "Please Enter FD Period", "Please Enter Profit Rate"}
            Assert.Contains(expected, message)
        Next
        Assert.Equal(True, browser.ExecuteScript("return window.notPosted === true;"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        browser.Quit()
        Directory.Delete(profile, True)
    End Sub

End Class

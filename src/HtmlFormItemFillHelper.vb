''' <summary>
''' HTMLフォームアイテムへの自動入力にかんするクラス
''' </summary>
Public Class HtmlFormItemFillHelper
  ''' <summary>
  ''' Looks up the form named "login" in the page loaded in wb, then writes loginID and pass into
  ''' its inputs named "u" and "p"; the document must already be loaded, or the lookup fails inside
  ''' the Try.
  ''' </summary>
  Public Shared Sub RakutenLoginFormFill(ByVal wb As System.Windows.Forms.WebBrowser, ByVal loginID As String, ByVal pass As String)
    Try 'nameは"form"の名前　この場合は"login"
      Dim elem As HtmlElement

      elem = wb.Document.Forms.GetElementsByName("login")(0)
      'Inputタグの名前が"u"はIDを入れる欄　Inputタグの名の名前が"p"はパスを入れる欄
      elem.GetElementsByTagName("input").GetElementsByName("u")(0).InnerText = loginID
      ' The ID field is written first, so if "p" is absent the ID field stays filled while the
      ' password field is left untouched.
      elem.GetElementsByTagName("input").GetElementsByName("p")(0).InnerText = pass
    Catch ex As Exception
      ' Any failure is caught and only traced, including a missing form or field and a Nothing
      ' document, so the caller never learns whether the fill succeeded.
      Form1.Trace("[RakutenLogin UserInfo AutoFill exError] : " + ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Same steps as RakutenLoginFormFill, for a page whose form is named "LoginForm".
  ''' </summary>
  Public Shared Sub RakutenLoginFormFill2(ByVal wb As System.Windows.Forms.WebBrowser, ByVal loginID As String, ByVal pass As String)
    Try 'nameは"form"の名前　この場合は"LoginForm"
      Dim elem As HtmlElement

      elem = wb.Document.Forms.GetElementsByName("LoginForm")(0)
      'Inputタグの名前が"u"はIDを入れる欄　Inputタグの名の名前が"p"はパスを入れる欄
      elem.GetElementsByTagName("input").GetElementsByName("u")(0).InnerText = loginID
      elem.GetElementsByTagName("input").GetElementsByName("p")(0).InnerText = pass
    Catch ex As Exception
      Form1.Trace("[RakutenLogin UserInfo AutoFill exError] : " + ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Identical lookup and fields to RakutenLoginFormFill; only the trace tag differs, so failures
  ''' can be told apart in the trace.
  ''' </summary>
  Public Shared Sub RakutenBuyFormFill(ByVal wb As System.Windows.Forms.WebBrowser, ByVal loginID As String, ByVal pass As String)
    Try 'nameは"form"の名前　この場合は"login"
      Dim elem As HtmlElement

      elem = wb.Document.Forms.GetElementsByName("login")(0)
      'Inputタグの名前が"u"はIDを入れる欄　Inputタグの名の名前が"p"はパスを入れる欄
      elem.GetElementsByTagName("input").GetElementsByName("u")(0).InnerText = loginID
      elem.GetElementsByTagName("input").GetElementsByName("p")(0).InnerText = pass
    Catch ex As Exception
      Form1.Trace("[RakutenBuyLogin UserInfo AutoFill exError] : " + ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Same pattern for a form named "fomr1", matched exactly as written.
  ''' </summary>
  Public Shared Sub RTravelLoginFormFill(ByVal wb As System.Windows.Forms.WebBrowser, ByVal loginID As String, ByVal pass As String)
    Try 'nameは"form"の名前　この場合は"fomr1"
      Dim elem As HtmlElement

      elem = wb.Document.Forms.GetElementsByName("fomr1")(0)
      'Inputタグの名前が"u"はIDを入れる欄　Inputタグの名の名前が"p"はパスを入れる欄
      elem.GetElementsByTagName("input").GetElementsByName("u")(0).InnerText = loginID
      elem.GetElementsByTagName("input").GetElementsByName("p")(0).InnerText = pass
    Catch ex As Exception
      Form1.Trace("[RakutenTravel UserInfo AutoFill exError] : " + ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Fills the "email" and "password" inputs of the form "signin", then clicks the element
  ''' "radioOldCustomer" on the page.
  ''' </summary>
  Public Shared Sub AmazonCartLoginFormFill(ByVal wb As System.Windows.Forms.WebBrowser, ByVal loginID As String, ByVal pass As String)
    Try 'nameは"form"の名前　この場合は"signin"
      Dim elem As HtmlElement

      elem = wb.Document.Forms.GetElementsByName("signin")(0)
      'Inputタグの名前が"email"はIDを入れる欄　Inputタグの名の名前が"password"はパスを入れる欄
      elem.GetElementsByTagName("input").GetElementsByName("email")(0).InnerText = loginID
      elem.GetElementsByTagName("input").GetElementsByName("password")(0).InnerText = pass
      ' Runs only after both fields are set; the id is looked up in the whole document, not just
      ' the form, and if it is absent the click fails and is only traced, with the fields already
      ' filled.
      wb.Document.GetElementById("radioOldCustomer").InvokeMember("click")
    Catch ex As Exception
      Form1.Trace("[Amazon UserInfo AutoFill exError] : " + ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Same steps as AmazonCartLoginFormFill, for a form named "sign-in".
  ''' </summary>
  Public Shared Sub AmazonLoginFormFill(ByVal wb As System.Windows.Forms.WebBrowser, ByVal loginID As String, ByVal pass As String)
    Try 'nameは"form"の名前　この場合は"sign-in"
      Dim elem As HtmlElement

      elem = wb.Document.Forms.GetElementsByName("sign-in")(0)
      'Inputタグの名前が"email"はIDを入れる欄　Inputタグの名の名前が"password"はパスを入れる欄
      elem.GetElementsByTagName("input").GetElementsByName("email")(0).InnerText = loginID
      elem.GetElementsByTagName("input").GetElementsByName("password")(0).InnerText = pass
      wb.Document.GetElementById("radioOldCustomer").InvokeMember("click")
    Catch ex As Exception
      Form1.Trace("[Amazon UserInfo AutoFill exError] : " + ex.Message)
    End Try
  End Sub

End Class

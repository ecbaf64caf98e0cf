''' <summary>
''' The library's example: checks a company, then credits and debits a gift card through
''' cLoyaltyRequests, printing the balance after each step. The argument is the address of the
''' loyalty service (the stand-ins by default).
''' </summary>
Module Program

    Sub Main(ByVal args() As String)
        Dim szURL As String = If(args.Length > 0, args(0), "http://127.0.0.1:8080")

        Using objLoyalty As New cLoyaltyRequests With {.WebServiceURL = szURL, .WebServiceTimeout = 10000}
            If Not objLoyalty.CheckCompanyCode("DEMO") Then
                Console.WriteLine("Company DEMO not confirmed: " & objLoyalty.LastError)
                Environment.Exit(1)
            End If
            Console.WriteLine("Company DEMO confirmed")
            Console.WriteLine("Gift card 500001 balance: " & objLoyalty.GetGiftCardDetails("DEMO", "500001").CashBalance.ToString("0.00"))
            Console.WriteLine("After a 10.00 credit:     " & objLoyalty.CreditGiftCard("DEMO", "LOC1", 1, "500001", 10, 1, 0, 1, False).CashBalance.ToString("0.00"))
            Console.WriteLine("After a 4.50 debit:       " & objLoyalty.DebitGiftCard("DEMO", "LOC1", 1, "500001", 4.5, 1, False).CashBalance.ToString("0.00"))
        End Using
    End Sub

End Module

''' <summary>
''' Builds the fixed-width lines of a wholesaler's host update file (.gmc), at the positions
''' ImportData reads them from.
''' </summary>
Public Module Gmc
    ''' <summary>
    ''' Pads with spaces on the right, then cuts to exactly width characters. For example, F("SUP1",
    ''' 6) gives "SUP1  ", and a 30-character description at width 26 loses its last 4 characters.
    ''' This keeps every later field at its fixed position.
    ''' </summary>
    Private Function F(ByVal value As String, ByVal width As Integer) As String
        Return value.PadRight(width).Substring(0, width)
    End Function

    ''' <summary>
    ''' CLng rounds to the nearest whole number, then the result is zero-padded on the left. Money
    ''' is passed in as dollars times 100, so 14.4 * 100 (1440.0000000000002) becomes "001440" at
    ''' width 6. A number with more digits than width is not cut, so it would push every later field
    ''' along.
    ''' </summary>
    Private Function N(ByVal value As Double, ByVal width As Integer) As String
        Return CLng(value).ToString().PadLeft(width, "0"c)
    End Function

    ''' <summary>
    ''' Day, month and two-digit year with no separators: 4 March 2026 becomes "040326".
    ''' </summary>
    Private Function D(ByVal value As Date) As String
        Return value.ToString("ddMMyy")
    End Function

    ''' <summary>
    ''' An asterisk, seven spaces, the host date and a fixed "0930", then id unpadded, so the
    ''' header's length grows with id.
    ''' </summary>
    Public Function Header(ByVal hostDate As Date, ByVal id As String) As String
        Return "*" & F("", 7) & D(hostDate) & "0930" & id
    End Function

    ''' <summary>
    ''' The record count as four zero-padded digits: 12 records give "*TR0012".
    ''' </summary>
    Public Function Trailer(ByVal records As Integer) As String
        Return "*TR" & N(records, 4)
    End Function

    ''' <summary>An I record: a new stock item (money in dollars).</summary>
    Public Function Item(ByVal code As String, ByVal plu As String, ByVal dept As String, ByVal subDept As String,
                         ByVal desc As String, ByVal ctnQty As Integer, ByVal ctnCost As Double, ByVal rrp As Double,
                         Optional ByVal gst As String = "G") As String
        ' With a one-character gst the line is 132 characters long. The description is written
        ' twice, at 26 and truncated at 12, and the RRP in cents is also written twice. Supplier,
        ' pack and the three group fields are fixed values, so only the arguments vary between
        ' items.
        Return "I" & F(code, 7) & F(plu, 13) & "N" & "W" & F(dept, 3) & F(subDept, 3) & F("SUP1", 6) &
               F(desc, 26) & F("500G", 6) & F(desc, 12) & N(1, 4) & N(ctnQty, 4) & N(ctnCost * 100, 6) &
               "1" & N(rrp * 100, 6) & "N" & "1" & "N" & F("RG1", 4) & F("RG2", 3) & F("FAM", 3) & "Y" &
               N(rrp * 100, 6) & gst & N(0, 5) & N(0, 5) & " "
    End Function

    ''' <summary>An F (increase) or G (decrease) record: a new carton quantity, cost and RRP.</summary>
    Public Function PriceChange(ByVal kind As String, ByVal code As String, ByVal ctnQty As Integer,
                                ByVal ctnCost As Double, ByVal rrp As Double) As String
        ' The barcode position holds "0000000000001" instead of a barcode, and kind is written as
        ' given without a check. The line is 55 characters long.
        Return kind & F(code, 7) & N(1, 13) & N(1, 4) & N(ctnQty, 4) & N(ctnCost * 100, 6) & "1" &
               N(rrp * 100, 6) & "C" & N(rrp * 100, 6) & N(0, 5) & " "
    End Function

    ''' <summary>A P (promotion) or Q (special) record.</summary>
    Public Function Promotion(ByVal kind As String, ByVal code As String, ByVal plu As String, ByVal ctnCost As Double,
                              ByVal sellPrice As Double, ByVal start As Date, ByVal finish As Date) As String
        ' The start and finish dates appear twice: after the carton cost and again after the sell
        ' price. The line is 58 characters long.
        Return kind & F(code, 7) & F(plu, 13) & N(ctnCost * 100, 6) & D(start) & D(finish) & "1" &
               N(sellPrice * 100, 6) & D(start) & D(finish)
    End Function

    ''' <summary>
    ''' Carton cost is in cents, followed by the start and finish dates, each as ddMMyy.
    ''' </summary>
    Public Function Deal(ByVal code As String, ByVal plu As String, ByVal ctnCost As Double, ByVal start As Date, ByVal finish As Date) As String
        Return "E" & F(code, 7) & F(plu, 13) & N(ctnCost * 100, 6) & D(start) & D(finish)
    End Function

    ''' <summary>
    ''' A literal "1" comes before the price in cents and the two dates.
    ''' </summary>
    Public Function LowerShelf(ByVal code As String, ByVal plu As String, ByVal price As Double, ByVal start As Date, ByVal finish As Date) As String
        Return "L" & F(code, 7) & F(plu, 13) & "1" & N(price * 100, 6) & D(start) & D(finish)
    End Function

    ''' <summary>
    ''' The code takes 3 characters and the name 12, so longer names are cut.
    ''' </summary>
    Public Function Department(ByVal code As String, ByVal name As String) As String
        Return "U" & F(code, 3) & F(name, 12)
    End Function

    ''' <summary>
    ''' The parent department code comes first, then the sub-department code and a 40-character
    ''' name.
    ''' </summary>
    Public Function SubDepartment(ByVal dept As String, ByVal code As String, ByVal name As String) As String
        Return "A" & F(dept, 3) & F(code, 3) & F(name, 40)
    End Function

    ''' <summary>An H record: the item's barcode changes from one to another.</summary>
    Public Function Barcode(ByVal code As String, ByVal oldPlu As String, ByVal newPlu As String) As String
        ' Both barcodes are padded to 13 characters.
        Return "H" & F(code, 7) & F(oldPlu, 13) & F(newPlu, 13)
    End Function

    ''' <summary>
    ''' Each call gets its own file in Harness.Folder's docs folder, named by Now.Ticks. Reset must
    ''' have run first to set Folder and create docs. The returned path is what a test puts in
    ''' FILETOPROCESS.
    ''' </summary>
    Public Function Write(ByVal ParamArray lines() As String) As String
        Dim path As String = IO.Path.Combine(Harness.Folder, "docs", "update" & Now.Ticks & ".gmc")
        IO.File.WriteAllLines(path, lines)
        Return path
    End Function
End Module

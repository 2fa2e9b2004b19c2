Imports System.Threading.Tasks
Imports WinControls.ListView


Module Core
    ''' <summary>
    ''' Each image field is built once, when the module is first used, by decoding embedded Base64
    ''' PNG bytes into a MemoryStream and loading it with Image.FromStream; a malformed string would
    ''' throw at that point and stop the module from initialising.
    ''' </summary>
    Dim document13 As Image = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAAA0AAAANCAYAAABy6+R8AAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAADJSURBVChTY4CBiSd+aE088csYHXdf+McNVYIJJpz8cWnCqZ//kfH0sz//L7786/yUK/95oMpQATZNM8//+n/n8z/cGrHadO7X/4tv/v4//erP/9nnf+2AKkUAbJpQMFAeqhQBYJrKtn/4n7HuDRxnb3hLWFPR1vf/U9e+BuP0da//V+36RFhT3sa3/2OXvwTjxFWv/jce+EJYU+6md/9jlj4H42ggTgZqJKwJaFPk4udgHL/iBUQDIU04MdU04Up7CPxDC6KSgQEAhSNhgqfZv8wAAAAASUVORK5CYII=")))
    Dim document16 As Image = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAABAAAAAQCAYAAAAf8/9hAAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAACCSURBVDhPY6AamHDyZ9SEUz//Y8Mzz//6P+n0z0aoUuwAnwFrbv7+f/TZH/yGEDLg4dd/+A3BZ8DiK7/+HwNqBuHVQMP6TvzwhmpDAHwGYGCgWqg2BKCqAbHLXv53nHQfA5NtAIgP10yMAWXbP/zPWPcGA9PPAIq9QBAPTgPIAwwMAHba/jx28o/ZAAAAAElFTkSuQmCC")))
    Dim document24 As Image = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAABgAAAAYCAYAAADgdz34AAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAADbSURBVEhL7ZExCgIxFET3KB7J1ktY2HgFO8XeRm8g6BXEtbUWBUFstBJdWYx+mEA2zF/yUbZy4HWZNx+SNZ7h+tFPZnVvoZaeUV64FKbbpxtvir15hMkYy13p8nNpH2Eyhgwcbi/7CJMx/IB5hMkY4UA4Ao0eJrMAjR5WsgCNHlayAI2euNCZnWrpLa6V99DoCR8L7cmxlu78UnkPjZ7wscCuFuLLPdDoiQvsaiG+3AONnrjArg/5/wG9WvjZH1iBRg8rWYBGDytZgEYPK1mARs/n0eAboGkqWfYGBCVGYjWW4KYAAAAASUVORK5CYII=")))
    Dim document32 As Image = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAACAAAAAgCAYAAABzenr0AAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAADTSURBVFhHYxgF2ED/qR9LJ5z6+Z88/KMeagz5gFwHbLrz5//UMyA2hY4g1wFHn/35f/71X8odQYkDHn79R7kjKHUAxY6ghgMocgS1HIDsCKCZBVDjCQNyHbDo8q//q2/+xsDzLv4COWAp1HjCgFwH4MOjDhj6Dkhb+/q/ZNklojG6food0HTg6/+MdW+Ixuj66eIAkBp0fTBMsQOIiQKQGnR9MEyxAyjFFDugZNv7/46T7hON0fUPfQdQiil2wIAnwgHPhpTiUQeMOmBoOWAEAQYGADa8ek7yxTjtAAAAAElFTkSuQmCC")))
    Dim folder13 As Image = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAAA0AAAANCAYAAABy6+R8AAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAACISURBVChTY6Av+LeAof7/AoYzIPxvPsPpfwsZ7KFSuMG/zYJf/++X/Q/D//bL/vl3QP4tBt4tuRKqBajpmOq//6c0/hPC/46r/oVqAWo6qf4NmyJ0DFIH1cLA8P+kxgdsijAwUB1UCz01/Tul/harIjQMUgfVAgoIjVqg4BlCGKQOqoUugIEBAIbCCHxQF0mAAAAAAElFTkSuQmCC")))
    Dim folder16 As Image = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAABAAAAAQCAYAAAAf8/9hAAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAACXSURBVDhPYxgc4P8qBuZ/8xk8/s9nCIXjmQz8UGnCAKi5+f8Chv/I+N8ChqNEG/Jvo+DB/yfU/v8/pUEU/ndc7d+/XWJtUO1AA/bJ3semEB8G6YFqB4bBQYUz2BThxUA9UO1AF5zSWIpVER4M0gPVPmoACPw7pd6ETRE+DNID1Q5NyifVPP6fVA8lBoPVAvVAtQ8oYGAAAKgCpbOW4rnYAAAAAElFTkSuQmCC")))
    Dim folder24 As Image = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAABgAAAAYCAYAAADgdz34AAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAACuSURBVEhL7Y3BCcJQEES3AM82YNB0oliTYCeaBjxbgQFThrGMsGsCEwZkLmYFPeTBO/3Z923mf/CT7f1sz6gs3vXKjphNp4+3Kj6a/iQui4i6iGjKlF4XnV+XB2TJN+Kjflt1yBI1zIgsUaOMyBI1yogsUaOMyBI1yogsUaOMyBI1yogsUaOMyBI1yogsUaOMyBJvylYNp+j3zQNZ4vf1bnhQB584NHq3yM78HLMXluFeODYE94QAAAAASUVORK5CYII=")))
    Dim folder32 As Image = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAACAAAAAgCAYAAABzenr0AAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAAEESURBVFhH7ZaxagJBFEUfRBAittmUbqG7VT5Ai/yHH5BG8gFJGntbSzE2QdjOQkwnLIHopPFTrFLel1l4MIhP0sywFnPgdnfm3OmGIpGrAjNq453esKAlL6jQgjn1pe4X3lLDio2V8D85BhlhXz5QZJfif4S9cMjFLXOZMps8SFCmv9gkI1Gewh/NJ9511YM+g+8usEpS0TqwvptoB4Jkk4xF68Dn/VQtB0jlEq2j/gFl51krh0jlEq0D+2yolUOkconWEQfEAXFAHFD/gJ/eQCuHCEx2/pnh7WMD+9xoB3zGvn7HBd2I9hR8ZW277tWWlrZc+Ex1J0z+gsNDS3SRyDVA9Ac+xkFcaeeHFgAAAABJRU5ErkJggg==")))

    ''' <summary>
    ''' The selected13 image is added to LstImg under two keys, CloudFolderSel and CloudFileSel, so
    ''' folders and files share one selected image.
    ''' </summary>
    Dim selected13 As Image = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAAA0AAAANCAYAAABy6+R8AAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAAEsSURBVChTY0AGPvtninjunloExBs990w9BqaB/IDdk4WhSlCB167pYZ67p7332jPtPzoGiwPloUohAGhauNfuqf+waYBjoLz33mmhYA0gq732TP2Arijt2LL/BafWoIgBDX/ntmO2EIPnnmnFyBIwvOnx5f+///7933hhG6rc7imFDF67p22CCcQcXvC/6twmMG69tOP/h5/fwBobLmyFawJasgFo09RjMIFTrx/8xwYefXkH1wT0yhFQIGyECYQfnPc/7+RqMAbZ9h5o08+/v//XnNsM1wS1CbufNgP9hK4BhL33TCtgAIUGtvhJOLL4f9aJlShioNDzPjxNEBzsoPAnJp489kwJAWuAAZBGfCkCQwMMgJwKigeQZ8FpD0iD+P77+wWgSoCAgQEAD4V7+jov368AAAAASUVORK5CYII=")))
    Dim selected16 As Image = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAABAAAAAQCAYAAAAf8/9hAAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAAFcSURBVDhPjVPLSsNAFM1Gf8iPsEmsuhHEHxCxPj6md1pBdCGiBnd11UwWKlKtgutq68aFuBAsSrH0Md47mchMZgIeOBDuuefMI3e8PFaiaDaIq0sBB4ZsEH3OgGqkqTY3/Jgt+Bx6AWfCyZg9B00IVbsJNO7gShOnUaPsiWFL2VJg0cfi1GVwERcb45FK0kznKtp2OamL45d7UbmLLA0X7M497M3Q1pctUXG9dSII36Oh2G2fW3qYsEUvvW1T0Ln/dFMcEkOVzn+RFUJkp/8uvkY/BqcyIg1ZvTzQQqBhBBAfP17F26BvcDJNIz6HA7F2dWgFgB6Q51Gv/WfevD0zdTpCOnVaUeNG67TYjCxxKKvRhW5eJIZJTdQ71/JvWDpOpfyNBBokORz5pgJSb9hk89KcARO3Megfowxjn9cqymaCUuWDcRglUbNWzoPuhC6Hbjh7zvRNNfs5e94v9DE6UZ/YGbAAAAAASUVORK5CYII=")))
    Dim selected24 As Image = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAABgAAAAYCAYAAADgdz34AAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAAIdSURBVEhLpVVLLwRBEN6bxwEXwb/w+AEuErtjxcHj6iQSEhEO4nF2E2FnehdBQkLEcxHCzFpCLDYuDkTC2ZGDiEd2WtV0e+xsbWaGL/mSyVTVV9XV3dU+JzTER4vqYqxZ0dmQomshQTaE/2r0iULp5h1BI1QZMNh2wNDeFINxisKmbfl1ViHDnNF0OpIHFc5ApSYlShEKSUGi6er4bK6UoVG7GykDxyQl4oYBnZ3VG1MlUi4dwc2J/ICunVOBXohJsAtS9ge4RCrgj5yUsgJ1B6zKbc97k2u8/zJK2r6Ie5K28XgSKEc7uy9WuMkFZu8SpM83dbZpieNZhurfSScbe5Kr3wkQDklerXui7IdbCGNWhm+PXSfxG2qTz7qhhLE9scjHbw5JXj89SHmBbElgLwYggabaDfWxCH/+eJXh7oDts+vgWCETBGNh/vj2IkOdgS3rOl9O07AoEtAtaj2Z48NXeyR/twjF1ZujjHikaJHHTZ6/vxDKABQPwZ5Qfki41Y2ejmnf5YZQBjiJA8UxReClIBwy2Hm2xD9SKW6appM4VK9FLXEEzn5YhatR0Xa6wDsgEWX7ojW+99RyKS8Ahkm7418J1Uek7A9wxOKopQK8EDX8O2M5UjYdSlwt/V8SLQHixVKOBj57+DaIZ5ASyST6Ylscn8zfwHmOJ8Hx0dfZuqdH3w5YcgFORVjVIFQ6jrS+4RKhTbplgc/3CWOz5jZQaMVDAAAAAElFTkSuQmCC")))
    Dim selected32 As Image = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAACAAAAAgCAYAAABzenr0AAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAALNSURBVFhHtVdLaxNRFM7W184H+jN8Ll2VzkxiUCiIdu/CCi7cqK124UaQgpLMTKJdCIJLFwqWZiZJqVVBEY01VpEuGqtFkUiqRmibXs+5c0KgOZm5Mx0/+CDMOff7Tu5rziTCon8it1d3LV13zfOGY11Eer+zGsYoLV4cc+/s0R3riuGYVcO1hB+hmFnM1R7f2kXDo+NoObsdREfhX/7aaBRIGIOFoAbJhYNRyh4Bkc+seBiChuaYh0hWDXrBOg3T/ZcVjECYiaZRzJ4ieX9ojj0I5uuc0KaImkFF4LTDJvrDCsRA1O65HOmZ8R26Yy5yA+MkFLGQepjfSrYdQHB0Y7IKj5fy4szz+yLJxHoRTwfZevDOubnMJftxcPquWGo2BOLVj5o4Ub7N5jFs9E1au8ke/r1jjTBJgcx9fCLN23hb/6JcBNyml8leFvCOSwrihZcPxDqZt6FchGNVpHm6kNnHJigyMzcVrQg4lnIZtKJtsAkhGL2IrJbQXfscGyTefF8SC7/rcrP5cXW9RdYdYBHpUo7VlXTMswnY/ZfYIBAHr7TWSC4axqpFVhuJ3v4FFHOiubZCUtFwfbbAaiO9AgKW4FplQlTqi+LT8ndfrra6l+Dpt3mRKtqsriQuQRyb8N78C7LsAM191x+JmxBvQTaoyOjmdAwRUS+ikdePyLIDJXMgrP8baY4wXHOYSwqi/WGabD3MKJoj5QZsA6cCHoR+GQ1MjYvqzyVp7nydUzYHNrqaVpiFq0yiEvGVzD3vTXOYbDvom7yxDYK17uR42bMhQSRd+/D/bsmSJesA2fHAxlE2kIzApgiasM9Oko0/sAjZSnNCEYhayuZt6IXcQfyo4ARDspZyM/tJNhy8TzO4I6J8msFRw7EDz8a2kFx0pMr5ndjDYRvluz8wBjl4yeAYGh4v8N2RLFj9UNAQmNHnuTWEzzBGaYpIJP4BFOiXvQxpnFEAAAAASUVORK5CYII=")))

    ''' <summary>
    ''' Font built by Post_Opation from the caller's name and size; it stays Nothing until that
    ''' method has run.
    ''' </summary>
    Public Property CostmFont As Font
    ''' <summary>
    ''' Shared image list filled by Post_Opation; callers look images up by the string keys added
    ''' there rather than by index.
    ''' </summary>
    Public Property LstImg As New ImageList

    ''' <summary>
    ''' Fills LstImg and creates CostmFont on a thread-pool task, then returns True once both are
    ''' done; a failure, such as an error while building the font, reaches the caller as an
    ''' exception from the Await and not as False.
    ''' </summary>
    Friend Async Function Post_Opation(fontsSze As Integer, fontsNam As String) As Task(Of Boolean)
        Return Await Task(Of Boolean).Run(Function()
                                              ' Colour depth and image size are set before any
                                              ' image is added, so every image is held at 32-bit
                                              ' depth and drawn at 16 by 16, whatever its own
                                              ' size.
                                              LstImg.ColorDepth = ColorDepth.Depth32Bit
                                              LstImg.ImageSize = New Size(16, 16)
                                              ' Only the Folder key takes its image from the
                                              ' project resources; the other four use images
                                              ' decoded from the module fields.
                                              LstImg.Images.Add("Folder", My.Resources.Folder_Yellow)
                                              LstImg.Images.Add("CloudFolder", folder13)
                                              LstImg.Images.Add("CloudFolderSel", selected13)
                                              LstImg.Images.Add("CloudFile", document13)
                                              LstImg.Images.Add("CloudFileSel", selected13)

                                              ' The Font constructor reads fontsSze as a size in
                                              ' points, so for example a caller passing 9 and
                                              ' "Segoe UI" gets a 9 point regular Segoe UI font.
                                              CostmFont = New Font(fontsNam, fontsSze, FontStyle.Regular)
                                              Return True
                                          End Function)
    End Function
End Module

''' <summary>
''' Tree list node that carries one item's metadata in string and flag properties, alongside what
''' TreeListNode itself holds.
''' </summary>
Public Class CustomsItemNode
    Inherits TreeListNode

    ''' <summary>
    ''' The members take the values 0, 1 and 2 in the order declared, so inserting a member above
    ''' Root changes the number stored for Root.
    ''' </summary>
    Public Enum TypeEnum As Integer
        File
        Directory
        Root
    End Enum

    ''' <summary>
    ''' Unlike most string properties here, this one has no initializer and is Nothing until
    ''' assigned, as are _CreatedDate, _SharesLink and _SharesDirectLink; code that reads them must
    ''' allow for Nothing.
    ''' </summary>
    Public Property _JSN As String
    Public Property _MediaType As String = String.Empty
    Public Property _ModifiedDate As String = String.Empty
    Public Property _CreatedDate As String
    Public Property _ID As String = String.Empty
    Public Property _Name As String = String.Empty
    Public Property _Path As String = String.Empty
    Public Property _Parent As String = String.Empty
    ''' <summary>
    ''' False until set; _SharesID, _SharesLink and _SharesDirectLink are separate properties and
    ''' are not kept in step with this flag by the class.
    ''' </summary>
    Public Property _Shared As Boolean
    Public Property _SharesID As String = String.Empty
    Public Property _SharesLink As String
    Public Property _SharesDirectLink As String
    ''' <summary>
    ''' _Size_Str and _Size_Int are both strings; neither is parsed or checked, so any numeric use
    ''' of _Size_Int needs a conversion that can fail.
    ''' </summary>
    Public Property _Size_Str As String = String.Empty
    Public Property _Size_Int As String = String.Empty
    ''' <summary>
    ''' A new node counts as a file until a caller sets Directory or Root.
    ''' </summary>
    Public Property _FileOrFolder As TypeEnum = TypeEnum.File
    ''' <summary>
    ''' Starts False; nothing in this class ever sets it.
    ''' </summary>
    Public Property _CheckedChildNodes As Boolean = False
    Public Property _PreviewUrl As String = String.Empty
End Class

''' <summary>
''' Holds the project's nine phrase lists: titles, e-mails, short descriptions, full descriptions,
''' keywords, names, links, companies and phones, in that order.
''' </summary>
Public Class Form2

End Class

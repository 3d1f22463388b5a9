''' <summary>
''' Holds user-facing message texts as public module-level fields, so any code in the program can
''' read them. They start with Albanian defaults, and ModuleLanguage.Language replaces them with
''' resource strings for the active culture.
''' </summary>
Module ModuleMsgBox
    Public import As String = "Te dhenat u importuan me sukses."

    Public importError As String = "Te dhenat nuk u importuan!!! Skedari i zgjedhur nuk ishte i sakte."

    Public plotesoTeDhenat As String = "Ju lutemi plotesoni te dhenat!"

    Public kujdes As String = "Kujdes!"

    Public klientiUShtua As String = "Klienti u shtua me sukses!"

    Public ndryshimetURuajten As String = "Nrdyshimet u ruajten me sukses!"

    Public klientiUFshi As String = "Klienti u fshi me sukses!"

    Public fotojaNukMundTeNgarkohet As String = "Fotoja nuk mund te ngarkohet, ju lutem realizoheni nje foto tjeter!!!"

    Public blejLicense As String = "Licensa juaj ka mbaruar. Ju lutemi blini nje license te re per programin."

    Public dateLicense As String = "Data e kopjuterit tuaj eshte kthyer prapa ne kohe. Ju lutemi rregullojeni ate ose blini nje license te re."

    Public LicensaVleshme As String = "Licensa juaj eshte e vlefshme."

    ''' <summary>
    ''' Declared without an As clause, so this field is typed Object and readers get the message
    ''' back as Object.
    ''' </summary>
    Public futKod = "Ju lutemi blini (ose plotesoni) nje kod license te vleshme."

    Public skadimProve As String = "Koha e proves ka mbaruar. Ju lutem blini nje license te re per programin."

    Public klientetJaneTeAbonuar As String = "Te gjithe klientet jane te abonuar!"
End Module

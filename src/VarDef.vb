''' <summary>
''' Holds the program's shared state as module-level fields: one set of interface texts per
''' language, plus the counters, flags and buffers the forms read and write. Each text set is a
''' family of fields whose numeric suffix is a language code as stored in Lang, so a text is picked
''' by matching its suffix to Lang. frm_Start sets Lang to 1 German, 2 Italian, 3 French, 4 and 5
''' English (the uk and us flags) and 6 Spanish. Because a Module's members are shared and reachable
''' without qualification, any form can read or assign these fields directly, and a value one form
''' sets is the one every later reader sees.
''' </summary>
Module VarDef

    ''' <summary>
    ''' Language code that frm_Start's flag handlers set to a value from 1 to 6; as an Integer field
    ''' with no initialiser it holds 0 until one of them runs.
    ''' </summary>
    Public Lang As Integer
    ''' <summary>
    ''' frm_Start puts one of these in Label1 when the pointer enters the flag with the same code,
    ''' so each prompt is written in the language it offers; _4 and _5 are both English because the
    ''' uk and us flags both stand for English.
    ''' </summary>
    Public ChoseLang_1 As String = "Bitte wählen Sie Ihre Landessprache"
    Public ChoseLang_2 As String = "Siete pregati di scegliere la vostra lingua"
    Public ChoseLang_3 As String = "Veuillez choisir votre langue"
    Public ChoseLang_4 As String = "Please choose your language"
    Public ChoseLang_5 As String = "Please choose your language"
    Public ChoseLang_6 As String = "seleccionar tú idioma por favor"

    ''' <summary>
    ''' Introductory text for the first step, built from two paragraphs joined with &amp; and the _
    ''' line continuation; the doubled vbCrLf leaves one empty line between them.
    ''' </summary>
    Public F1_1 As String = "In den folgenden Schritten werden Systeminformationen über Ihren Computer zusammen getragen, die uns bei der Analyse der bei Ihnen auftretenden Probleme behilflich sein werden, die aber unter keinen Umständen zu anderen Zwecken verwendet werden. " & vbCrLf & vbCrLf & _
                                           "Das Programm wird nicht installiert und hinterläßt nach dem Beenden keine Rückstände in Ihrer Windows-Installation."

    Public F1_2 As String = "Nei successivi passaggi, verranno raccolte informazioni di sistema, così possiamo fornirvi una migliore assistenza al fine di analizzare e risolvere i problemi riscontrati. Queste informazioni non verranno utilizzate per altri scopi. " & vbCrLf & vbCrLf & _
                                          "Questo programma non si installa e non lascia scorie nella vostra installazione di Windows."

    Public F1_3 As String = "Les étapes suivantes servent à recueillir des informations système sur votre ordinateur, qui nous aident à analyser et résoudre les problèmes survenus. Ces dates ne sont PAS utilisé à d'autres fins." & vbCrLf & vbCrLf & _
                                           "Le logiciel ne s'installe pas et ne laisse pas des traces dans votre installation Windows."


    Public F1_5 As String = "In the following steps, Systeminformation will be collected so we can better assist you to analyse and solving your occuring problems.  This Information will NOT be used for any other purposes. " & vbCrLf & vbCrLf & _
                                            "This program will NOT install itself or will it leave any remains in your Windows Installation."


    Public F1_6 As String = "En los pasos siguientes la información de sistema sobre su ordenador es reunida que será servicial para nosotros en el análisis de los problemas que se presentan junto a usted que son usados sin embargo en ningún caso con otros objetivos." & vbCrLf & vbCrLf & _
                                            "El programa no es instalado y no deja al acabar ningunos restos en su instalación de Windows."

    ''' <summary>
    ''' Consent text for the second step; besides the view button it also names the accept button by
    ''' its caption (for example 'Akzeptieren'), so a change to F2_Button_n needs the text here with
    ''' the same suffix changed too.
    ''' </summary>
    Public F2_1 As String = "Es werden KEINE persönlichen Daten ausgelesen und das Programm versendet auch keine Daten, die NICHT für Sie ersichtlich sind. Sie können die zusammen getragenen Daten im folgenden Dialog über den Schalter 'Calsano einsehen' über einen Text-Editor öffnen bevor Sie uns die erstellte Datei zusenden." & vbCrLf & vbCrLf & _
                                           "Klicken Sie auf Akzeptieren um das Zusammentragen der Daten mithilfe von Windows-eigenen Diagnose-Programmen zu starten:"
    Public F2_2 As String = "Esso non raccoglie dati personali e non trasmette dati che non siano palesi per voi. Potete vedere tutti i dati raccolti scegliendo 'Vedi CalsaNo' utilizzando un editor di testo prima di trasmettere i files a noi. " & vbCrLf & vbCrLf & _
                                           "Cliccate su 'Accetta' per consentire la raccolta dei dati con lo Strumento di Diagnostica di Windows."

    Public F2_3 As String = "Le logiciel ne recueille pas des informations personnelles et n'envoie pas des dates qui ne sont pas visible pour vous. Vous pouvez regarder les données recueillies par cliquer sur « Afficher CalsaNo » dans la boîte de dialogue suivante dans un éditeur de texte avant de les envoyer." & vbCrLf & vbCrLf & _
                                           "Cliquez sur « Accepter » pour lancer la collection des donnes avec un outil diagnostic Windows."




    Public F2_5 As String = "This will not collect any personal data and will not forward data that is not evidend for you. You can view all gathered data by choosing 'View CalsaNo' using a Text Editor before you forward the files to us." & vbCrLf & vbCrLf & _
                                           "Click 'Accept' to enable collection of data with Windows own Diagnostic Tool."


    Public F2_6 As String = "NINGUNOS datos personales son terminados de leer y el programa de modo expedido también ningunos datos que no son evidentes para usted. Ellos pueden comprender los datos reunidos en el diálogo siguiente sobre el interruptor 'Calsano' sobre un editor textual nos le abren antes de que el fichero hecho envían." & vbCrLf & vbCrLf & _
                                            "Haga clic en el aceptar alrededor del reunir los datos con la ayuda de programas de diagnóstico propios para Windows."

    ''' <summary>
    ''' Completion texts name the archive and say it was saved to the Desktop, so renaming or moving
    ''' that file needs every one of these texts changed to match.
    ''' </summary>
    Public F4_1 As String = "Die Systeminformationen wurden erfolgreich zusammen getragen. Die Datei 'Calsano.zip' (Dateityp: ZIP-komprimierter Ordner) wurde auf Ihrem Desktop abgespeichert und kann nun als Anhang zum Online Support-Formular oder zu einer Email an den Support verschickt werden."
    Public F4_2 As String = "Le Informazioni di sistema sono state raccolte correttamente. Il file 'CalsaNo.zip' (cartella compressa) è stato salvato sul vostro desktop  e adesso può essere allegato alla vostra richiesta di supporto online tramite form o via email."
    Public F4_3 As String = "La collection des informations système a réussi. Le fichier 'Calsano.zip' (type: dossier ZIP compressé) était enregistré sur votre bureau. Il peut maintenant être envoyé comme pièce jointe au formulaire support en ligne ou à votre email au support technique."
    Public F4_5 As String = "Systeminformation was successfully gathered. The file 'CalsaNo.zip' (Compressed (zipped) Folder) was saved to your Desktop and can now be attached to your Online Support Form or Email to Support."
    Public F4_6 As String = "La información de sistema era reunida afortunado. El fichero 'Calsano.zip' (el tipo de fichero: El clasificador comprimido par ZIP) era almacenado en su escritorio y puede ser expedido ahora como apéndice al Support formulario en línea o a un correo electrónico Support."

    ''' <summary>
    ''' Progress texts use a single vbCrLf, so the second sentence starts on the next line with no
    ''' blank line between.
    ''' </summary>
    Public F3_1 As String = "Systeminformationen werden zusammen getragen." & vbCrLf & _
                                     "Dieser Vorgang kann einige Minuten in Anspruch nehmen..."

    Public F3_2 As String = "Vengono raccolte le informazioni di sistema. " & vbCrLf & _
                                      "Questo processo può richiedere alcuni minuti...."

    Public F3_3 As String = "Veuillez patienter pedant que les informations système sont recueillis." & vbCrLf & _
                                     "Cela peut durer quelques minutes....."

    Public F3_5 As String = "Systeminformation is being gathered." & vbCrLf & _
                                     "This process can take a few minutes..."

    Public F3_6 As String = "La información de sistema es recogida." & vbCrLf & _
                                      "Este proceso puede durar algunos minutos..."

    ''' <summary>
    ''' The F2 texts quote this caption by name, for example 'Vedi CalsaNo' in F2_2. A change here
    ''' needs the matching F2 text changed too.
    ''' </summary>
    Public F4_Button_1 As String = "CalsaNo einsehen"
    Public F4_Button_2 As String = "Vedi CalsaNo"
    Public F4_Button_3 As String = "Afficher CalsaNo"
    Public F4_Button_5 As String = "View CalsaNo"
    Public F4_Button_6 As String = "CalsaNo abren"

    Public F4_Button2_1 As String = "Beenden"
    Public F4_Button2_2 As String = "Esci"
    Public F4_Button2_3 As String = "Terminer"
    Public F4_Button2_5 As String = "Exit"
    Public F4_Button2_6 As String = "Acabar"

    ''' <summary>
    ''' Accept captions; the F2 texts quote these by name, for example 'Accetta' in F2_2, so a
    ''' caption and its F2 text change together.
    ''' </summary>
    Public F2_Button_1 As String = "Akzeptieren"
    Public F2_Button_2 As String = "Accetta"
    Public F2_Button_3 As String = "Accepter"
    Public F2_Button_5 As String = "Accept"
    Public F2_Button_6 As String = "Aceptar"

    Public F2_Button2_1 As String = "Abbrechen"
    Public F2_Button2_2 As String = "Cancella"
    Public F2_Button2_3 As String = "Annuler"
    Public F2_Button2_5 As String = "Cancel"
    Public F2_Button2_6 As String = "Caer"


    ''' <summary>
    ''' Caption for the first step's button, one per language suffix in the same 1, 2, 3, 5, 6
    ''' series as the other button families.
    ''' </summary>
    Public F1_Button_1 As String = "Informationen sammeln"
    Public F1_Button_2 As String = "Raccolta informazioni"
    Public F1_Button_3 As String = "Recueillir les informations"
    Public F1_Button_5 As String = "Gathering Information"
    Public F1_Button_6 As String = "Recoge la información"


    Public Step_Index As Integer = 1

    Public OS As Integer = 0
    ''' <summary>
    ''' Declared with upper bound 10, so in VB each array holds 11 elements with indexes 0 to 10;
    ''' OS_Name and OS_DATA share that bound, so one index can address a matching pair of entries.
    ''' </summary>
    Public OS_Name(10) As String
    Public OS_DATA(10) As String

    ''' <summary>
    ''' Starts at 10 rather than 0; Proc_State and Proc_ToShow have no initialiser, so they start as
    ''' 0 and Nothing.
    ''' </summary>
    Public Proc_Counter As Integer = 10
    Public Proc_State As Integer
    Public Proc_ToShow As String

    Public Show_V As Boolean = False

    ''' <summary>
    ''' Starts as a space and a line break rather than empty, so anything appended begins on a new
    ''' line; Err_Exists has no initialiser and starts False.
    ''' </summary>
    Public Err_Text As String = " " & vbCrLf
    Public Err_Exists As Boolean
    ''' <summary>
    ''' Created once when the module is first accessed, so every reader shares this one ListView
    ''' instance; this declaration does not place it on any form.
    ''' </summary>
    Public lvwResults As New ListView
    Public adminTest As String

    Public V1 As Integer
    Public V2 As Integer

End Module

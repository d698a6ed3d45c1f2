Imports WebControl
Imports BrasatiaException
Imports W23ACEntity
Imports WebWinFormsUI.Docking
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports W23ACBLL
Imports System.Data.DataRow
''' <summary>
''' Edits one tax year's follow-up record: an outcome picked from a coded list, three yes/no answers
''' and a grid of numbered items. On load, a background worker marshals LoadFormData back to the UI
''' thread. That method fetches the year's DataSet through FormNoINC_BLL, fills the outcome list,
''' restores each answer by matching a label's Tag against the TagValue column, and fills the grid.
''' Saving gives a fresh business object every field and every grid row, commits them with Insert29,
''' then reloads everything so the control tags hold the stored row IDs. The radio handlers chain
''' together: answering the second question unlocks the third, and the third decides whether the
''' grid is editable or its items are deleted. The business object is created anew for each load,
''' save or delete.
''' </summary>
Public Class FormINC_29
    ''' <summary>
    ''' Business-layer object. LoadINC29Tbl1 and SaveINC29 set it to Nothing when they finish, so
    ''' every method that uses it must create it first.
    ''' </summary>
    Dim formNoINCBLL29 As FormNoINC_BLL
    ''' <summary>
    ''' Last data fetched for the tax year. Table INC29 holds one row per field, keyed by TagValue,
    ''' and INC29_ARTICAL holds the grid items. It is reloaded after every successful save or
    ''' single-row delete.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' Wait window shown while a save or delete runs on the UI thread. It is closed before any
    ''' message box appears and disposed at the end.
    ''' </summary>
    Dim tmpDetailsForm As frm_wait
    Dim deleteArtId As Integer
    ''' <summary>
    ''' Receives the database error text that is shown when Insert29 or deleteArtcals returns False.
    ''' </summary>
    Dim exceptionObj As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Row last clicked in the grid with any mouse button; the context-menu delete acts on it. A
    ''' click on the column header gives -1, and the delete handler swallows the resulting failure.
    ''' </summary>
    Dim currentRowIndex As Integer
    Public Sub SendOption()
        Dim frm As System.Windows.Forms.Form = Me
        SetFormOptions(frm)
    End Sub
    ''' <summary>
    ''' Maximizes the window first, then starts the worker. The data load itself happens in
    ''' BackgroundWorker1_DoWork.
    ''' </summary>
    Private Sub FormINC_29_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' RunWorkerAsync returns at once, so the form appears before its data. The controls are
        ' filled when DoWork's Invoke reaches the UI thread.
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' The order matters. The DataSet must exist before anything reads it, and the outcome list
    ''' must be filled before LoadValuesINC29 sets its text. The answers are restored before the
    ''' grid is filled, so on first load the radio handlers that offer to delete items find the grid
    ''' holding only its entry row.
    ''' </summary>
    Private Sub LoadFormData()
        LoadINC29Tbl1()
        LoadCombosINC29()
        LoadValuesINC29()
        DisplaygrdArtical()
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fetches the year's DataSet, then drops the business object, so callers that go on to save
    ''' must create a new one.
    ''' </summary>
    Private Sub LoadINC29Tbl1()
        formNoINCBLL29 = New W23ACBLL.FormNoINC_BLL
        ds = formNoINCBLL29.GetFrom_INC29(frmMainForm.strTaxYear)
        formNoINCBLL29 = Nothing
    End Sub
    ''' <summary>
    ''' Fills the outcome list with display text in Items and the matching code in ItemData. They
    ''' are added in pairs so that index i in both lists refers to the same outcome, and
    ''' SaveComboINC29 relies on this pairing. Example: the first pair puts its label at index 0 and
    ''' code 5053 at ItemData index 0.
    ''' </summary>
    Private Sub LoadCombosINC29()
        ' Both lists are cleared together, so a repeated call does not leave the pairs out of
        ' step.
        cmbmaindiv.Items.Clear()
        cmbmaindiv.ItemData.Clear()
        Dim idx As Integer, dataidx As Integer

        idx = cmbmaindiv.Items.Add("Υγιής")
        dataidx = cmbmaindiv.ItemData.Add("5053")
        cmbmaindiv.Items.Add("Πλήρης Ανάκτηση Αχρεωστήτου - Υπαίτιο Δημοσίου")
        dataidx = cmbmaindiv.ItemData.Add("5055")
        idx = cmbmaindiv.Items.Add("Πλήρης Ανάκτηση Αχρεωστήτου - Σφάλμα από Πρόγραμμα Υποβολής ή από Απώλεια Δεδομένων κατά την Υποβολή")
        dataidx = cmbmaindiv.ItemData.Add("5057")
        cmbmaindiv.Items.Add("Πλήρης Ανάκτηση Αχρεωστήτου - Τροποποιητική Αντιστρεπτικού Αποτελέσματος")
        dataidx = cmbmaindiv.ItemData.Add("5059")
        idx = cmbmaindiv.Items.Add("Πλήρης Ανάκτηση Αχρεωστήτου - Απόρριψη Επίδικης Πράξης Επιστροφής λόγω Επανακαθορισμού από το Δημόσιο")
        dataidx = cmbmaindiv.ItemData.Add("5501")
        cmbmaindiv.Items.Add("Πλήρης Ανάκτηση Αχρεωστήτου - Εγκαταλειμένη Πράξη Επιστροφής")
        cmbmaindiv.ItemData.Add("5503")
        idx = cmbmaindiv.Items.Add("Πλήρης Ανάκτηση Αχρεωστήτου - Εγκαταλειμένη Πράξη Επιστροφής λόγω Επανακαθορισμού από το Δημόσιο")
        dataidx = cmbmaindiv.ItemData.Add("5504")
        idx = cmbmaindiv.Items.Add("Πλήρης Ανάκτηση Αχρεωστήτου - Διαγραφή επί εκκαθαριστικού")
        dataidx = cmbmaindiv.ItemData.Add("5505")
        cmbmaindiv.Items.Add("Πλήρης Ανάκτηση Αχρεωστήτου - Διαγραφή επί σχεδίου εκκαθαριστικού")
        dataidx = cmbmaindiv.ItemData.Add("5507")
        idx = cmbmaindiv.Items.Add("Πλήρης Ανάκτηση Αχρεωστήτου - Μερική Εφαρμογή")
        cmbmaindiv.ItemData.Add("5509")
        idx = cmbmaindiv.Items.Add("Πλήρης Ανάκτηση Αχρεωστήτου (Ο.Μ. ΕΠΕ)-Λήψη Υπ Όψη Κατά την Έκδοση Εκκαθαριστικού")
        dataidx = cmbmaindiv.ItemData.Add("5511")
        idx = cmbmaindiv.Items.Add("Απόφαση Δικαστηρίου")
        dataidx = cmbmaindiv.ItemData.Add("5513")
        idx = cmbmaindiv.Items.Add("Χρήση δυνητικού δικαιώματος 31/ΜΛ Κωδ Ν 2083/92")
        cmbmaindiv.ItemData.Add("5515")
        cmbmaindiv.Items.Add("Απόφαση Ενδιάμεσης Διοικητικής Επιτροπής Εσόδων Εκπτωτικός Όρος σε Περίπτωση Εφαρμογής")
        cmbmaindiv.ItemData.Add("5517")
        idx = cmbmaindiv.Items.Add("Απόφαση Ανώτερης Διοικητικής Επιτροπής Εσόδων Εκπτωτικός Όρος σε Περίπτωση Εφαρμογής")
        dataidx = cmbmaindiv.ItemData.Add("5519")
        idx = cmbmaindiv.Items.Add("Τμηματική Καταβολή Δόσης (ΠΓ.12.1088)")
        dataidx = cmbmaindiv.ItemData.Add("5521")
        idx = cmbmaindiv.Items.Add("Δόσεων - Διακανονισμος - (ΠΓ.12.1088)")
        dataidx = cmbmaindiv.ItemData.Add("5523")
        idx = cmbmaindiv.Items.Add("Επίσημη Συμφωνητική Πράξη(πιστ.νεκρ.επαν.παρακ.)Εγ/φής")
        dataidx = cmbmaindiv.ItemData.Add("5525")
        idx = cmbmaindiv.Items.Add("Απόφαση - Εισαγγελίας")
        cmbmaindiv.ItemData.Add("5527")
        idx = cmbmaindiv.Items.Add("Απόφαση - Εισαγγελίας - Διαταγή Παύσης Εξέτασης")
        dataidx = cmbmaindiv.ItemData.Add("5531")
        idx = cmbmaindiv.Items.Add("Απόφαση - Εφετείου")
        dataidx = cmbmaindiv.ItemData.Add("5533")
        idx = cmbmaindiv.Items.Add("Απόφαση - Πλημ/κου")
        dataidx = cmbmaindiv.ItemData.Add("5535")
        idx = cmbmaindiv.Items.Add("Απόφαση - Αρειου Πάγου")
        dataidx = cmbmaindiv.ItemData.Add("5537")
        idx = cmbmaindiv.Items.Add("Απόφαση - Διαταγή Εισαγγελέα")
        dataidx = cmbmaindiv.ItemData.Add("5539")
        idx = cmbmaindiv.Items.Add("Απόφαση - Διοικητικό Εφετείο")
        cmbmaindiv.ItemData.Add("5541")
        idx = cmbmaindiv.Items.Add("Απόφαση - Διοικητικό Πρωτοδικείο")
        dataidx = cmbmaindiv.ItemData.Add("5543")
        idx = cmbmaindiv.Items.Add("Απόφαση - Συμβούλιο της Επικρατείας (ΣτΕ)")
        dataidx = cmbmaindiv.ItemData.Add("5545")
        cmbmaindiv.Items.Add("Πράξη Ενδίκου Μέσου - Αίτηση Ακύρωσης")
        dataidx = cmbmaindiv.ItemData.Add("5547")
        cmbmaindiv.Items.Add("Πράξη Ενδίκου Μέσου - Έφεση")
        dataidx = cmbmaindiv.ItemData.Add("5549")
        idx = cmbmaindiv.Items.Add("Πράξη Ενδίκου Μέσου - Έφεση και Αίτηση Ακύρωσης")
        cmbmaindiv.ItemData.Add("5551")
        idx = cmbmaindiv.Items.Add("Πράξη Ενδίκου Μέσου - Αίτηση Αναστολής")
        dataidx = cmbmaindiv.ItemData.Add("5553")
        idx = cmbmaindiv.Items.Add("Πράξη Συμβιβασμού")
        dataidx = cmbmaindiv.ItemData.Add("833")
        idx = cmbmaindiv.Items.Add("Πράξη Ενδίκου Μέσου και Αίτηση Αναστολής")
        dataidx = cmbmaindiv.ItemData.Add("5554")
        cmbmaindiv.Items.Add("Αυτοψία φυσική ή μέσω Η.Υ.στο web μόνο για ΦΠΑ")
        dataidx = cmbmaindiv.ItemData.Add("5556")
        idx = cmbmaindiv.Items.Add("Αναγνώριση Φορολογικού Κινδύνου")
        dataidx = cmbmaindiv.ItemData.Add("5558")
        idx = cmbmaindiv.Items.Add("Πλήρης Ανάκτηση Αχρεωστήτου& Αναγνώριση Φορολογικού Κινδύνου")
        dataidx = cmbmaindiv.ItemData.Add("5560")
        idx = cmbmaindiv.Items.Add("Πλήρης Ανάκτηση Αχρεωστήτου& Αναγνώριση Φορολογικού Κινδύνου (Ο.Μ. ΕΠΕ)")
        dataidx = cmbmaindiv.ItemData.Add("5562")
        idx = cmbmaindiv.Items.Add("Σ.Μ.Π.& Αναγνώριση Φορολογικού Κινδύνου")
        dataidx = cmbmaindiv.ItemData.Add("5564")
        idx = cmbmaindiv.Items.Add("Παραγραφή ΔΣΑ και Αναγνώριση Φορ.Κινδύνου")
        dataidx = cmbmaindiv.ItemData.Add("5566")
        cmbmaindiv.Items.Add("Επανεκκίνηση ΔΣΑ λόγω Αντισυμβατ.Προσφυγών")
        dataidx = cmbmaindiv.ItemData.Add("5568")
        idx = cmbmaindiv.Items.Add("Επανεκκίνηση ΔΣΑ λόγω Ενστάσεων")
        dataidx = cmbmaindiv.ItemData.Add("5570")
        idx = cmbmaindiv.Items.Add("Επανεκκίνηση ΔΣΑ μετά από δικαστικές αποφάσεις")
        dataidx = cmbmaindiv.ItemData.Add("5572")
        cmbmaindiv.Items.Add("Λοιπή Περίπτωση 1")
        dataidx = cmbmaindiv.ItemData.Add("5574")
        idx = cmbmaindiv.Items.Add("Λοιπή Περίπτωση 2")
        dataidx = cmbmaindiv.ItemData.Add("5576")
        cmbmaindiv.Items.Add("Λοιπή Περίπτωση 3")
        dataidx = cmbmaindiv.ItemData.Add("5578")
        idx = cmbmaindiv.Items.Add("Λοιπή Περίπτωση 4")
        dataidx = cmbmaindiv.ItemData.Add("5580")
        idx = cmbmaindiv.Items.Add("Λοιπή Περίπτωση 5")
        cmbmaindiv.ItemData.Add("5582")
        idx = cmbmaindiv.Items.Add("Λοιπή Περίπτωση 6")
        dataidx = cmbmaindiv.ItemData.Add("5584")
        idx = cmbmaindiv.Items.Add("Λοιπή Περίπτωση 7")
        dataidx = cmbmaindiv.ItemData.Add("5586")
        cmbmaindiv.Items.Add("Λοιπή Περίπτωση 8")
        dataidx = cmbmaindiv.ItemData.Add("5588")
        idx = cmbmaindiv.Items.Add("Λοιπή Περίπτωση 9")
        cmbmaindiv.ItemData.Add("5590")
        idx = cmbmaindiv.Items.Add("Λοιπή Περίπτωση 10")
        cmbmaindiv.ItemData.Add("5592")
        idx = cmbmaindiv.Items.Add("Λοιπή Περίπτωση 11")
        dataidx = cmbmaindiv.ItemData.Add("5594")
        cmbmaindiv.Items.Add("Λοιπή Περίπτωση 12")
        dataidx = cmbmaindiv.ItemData.Add("5596")
        idx = cmbmaindiv.Items.Add("Λοιπή Περίπτωση 13")
        cmbmaindiv.ItemData.Add("5598")
        idx = cmbmaindiv.Items.Add("Λοιπή Περίπτωση 14")
        cmbmaindiv.ItemData.Add("5600")
        idx = cmbmaindiv.Items.Add("Λοιπή Περίπτωση 15")
        cmbmaindiv.ItemData.Add("5602")
        idx = cmbmaindiv.Items.Add("Λοιπή Περίπτωση 16")
        cmbmaindiv.ItemData.Add("5604")
        idx = cmbmaindiv.Items.Add("Λοιπή Περίπτωση 17")
        dataidx = cmbmaindiv.ItemData.Add("5606")
        idx = cmbmaindiv.Items.Add("Λοιπή Περίπτωση 18")
        dataidx = cmbmaindiv.ItemData.Add("5608")
        idx = cmbmaindiv.Items.Add("Λοιπή Περίπτωση 19")
        dataidx = cmbmaindiv.ItemData.Add("5610")
    End Sub
    ''' <summary>
    ''' Turns a stored code back into the display text that LoadCombosINC29 assigns to the combo's
    ''' Text. The text must match an item exactly for the list to show it. Any code not listed here,
    ''' including an empty string, returns an empty string.
    ''' </summary>
    Private Function getComboTyposSxesis(ByVal code As String) As String
        Dim retVal As String = ""
        If code = "5053" Then
            retVal = "Υγιής"
        ElseIf code = "5055" Then
            retVal = "Πλήρης Ανάκτηση Αχρεωστήτου - Υπαίτιο Δημοσίου"
        ElseIf code = "5057" Then
            retVal = "Πλήρης Ανάκτηση Αχρεωστήτου - Σφάλμα από Πρόγραμμα Υποβολής ή από Απώλεια Δεδομένων κατά την Υποβολή"
        ElseIf code = "5059" Then
            retVal = "Πλήρης Ανάκτηση Αχρεωστήτου - Τροποποιητική Αντιστρεπτικού Αποτελέσματος"
        ElseIf code = "5501" Then
            retVal = "Πλήρης Ανάκτηση Αχρεωστήτου - Απόρριψη Επίδικης Πράξης Επιστροφής λόγω Επανακαθορισμού από το Δημόσιο"
        ElseIf code = "5503" Then
            retVal = "Πλήρης Ανάκτηση Αχρεωστήτου - Εγκαταλειμένη Πράξη Επιστροφής"
        ElseIf code = "5504" Then
            retVal = "Πλήρης Ανάκτηση Αχρεωστήτου - Εγκαταλειμένη Πράξη Επιστροφής λόγω Επανακαθορισμού από το Δημόσιο"
        ElseIf code = "5505" Then
            retVal = "Πλήρης Ανάκτηση Αχρεωστήτου - Διαγραφή επί εκκαθαριστικού"
        ElseIf code = "5507" Then
            retVal = "Πλήρης Ανάκτηση Αχρεωστήτου - Διαγραφή επί σχεδίου εκκαθαριστικού"
        ElseIf code = "5509" Then
            retVal = "Πλήρης Ανάκτηση Αχρεωστήτου - Μερική Εφαρμογή"
        ElseIf code = "5511" Then
            retVal = "Πλήρης Ανάκτηση Αχρεωστήτου (Ο.Μ. ΕΠΕ)-Λήψη Υπ Όψη Κατά την Έκδοση Εκκαθαριστικού"
        ElseIf code = "5513" Then
            retVal = "Απόφαση Δικαστηρίου"
        ElseIf code = "5515" Then
            retVal = "Χρήση δυνητικού δικαιώματος 31/ΜΛ Κωδ Ν 2083/92"
        ElseIf code = "5517" Then
            retVal = "Απόφαση Ενδιάμεσης Διοικητικής Επιτροπής Εσόδων Εκπτωτικός Όρος σε Περίπτωση Εφαρμογής"
        ElseIf code = "5519" Then
            retVal = "Απόφαση Ανώτερης Διοικητικής Επιτροπής Εσόδων Εκπτωτικός Όρος σε Περίπτωση Εφαρμογής"
        ElseIf code = "5521" Then
            retVal = "Τμηματική Καταβολή Δόσης (ΠΓ.12.1088)"
        ElseIf code = "5523" Then
            retVal = "Δόσεων - Διακανονισμος - (ΠΓ.12.1088)"
        ElseIf code = "5525" Then
            retVal = "Επίσημη Συμφωνητική Πράξη(πιστ.νεκρ.επαν.παρακ.)Εγ/φής"
        ElseIf code = "5527" Then
            retVal = "Απόφαση - Εισαγγελίας"
        ElseIf code = "5531" Then
            retVal = "Απόφαση - Εισαγγελίας - Διαταγή Παύσης Εξέτασης"
        ElseIf code = "5533" Then
            retVal = "Απόφαση - Εφετείου"
        ElseIf code = "5535" Then
            retVal = "Απόφαση - Πλημ/κου"
        ElseIf code = "5537" Then
            retVal = "Απόφαση - Αρειου Πάγου"
        ElseIf code = "5539" Then
            retVal = "Απόφαση - Διαταγή Εισαγγελέα"
        ElseIf code = "5541" Then
            retVal = "Απόφαση - Διοικητικό Εφετείο"
        ElseIf code = "5543" Then
            retVal = "Απόφαση - Διοικητικό Πρωτοδικείο"
        ElseIf code = "5545" Then
            retVal = "Απόφαση - Συμβούλιο της Επικρατείας (ΣτΕ)"
        ElseIf code = "5547" Then
            retVal = "Πράξη Ενδίκου Μέσου - Αίτηση Ακύρωσης"
        ElseIf code = "5549" Then
            retVal = "Πράξη Ενδίκου Μέσου - Έφεση"
        ElseIf code = "5551" Then
            retVal = "Πράξη Ενδίκου Μέσου - Έφεση και Αίτηση Ακύρωσης"
        ElseIf code = "5553" Then
            retVal = "Πράξη Ενδίκου Μέσου - Αίτηση Αναστολής"
        ElseIf code = "833" Then
            retVal = "Πράξη Συμβιβασμού"
        ElseIf code = "5554" Then
            retVal = "Πράξη Ενδίκου Μέσου και Αίτηση Αναστολής"
        ElseIf code = "5520" Then
            retVal = "Πλήρης Ανάκτηση Αχρεωστήτου (Ο.Μ. ΕΠΕ)-Σε εξέλιξη"
        ElseIf code = "5556" Then
            retVal = "Αυτοψία φυσική ή μέσω Η.Υ.στο web μόνο για ΦΠΑ"
        ElseIf code = "5558" Then
            retVal = "Αναγνώριση Φορολογικού Κινδύνου"
        ElseIf code = "5560" Then
            retVal = "Πλήρης Ανάκτηση Αχρεωστήτου& Αναγνώριση Φορολογικού Κινδύνου"
        ElseIf code = "5562" Then
            retVal = "Πλήρης Ανάκτηση Αχρεωστήτου& Αναγνώριση Φορολογικού Κινδύνου (Ο.Μ. ΕΠΕ)"
        ElseIf code = "5612" Then
            retVal = "Λοιπή Περίπτωση 20"
        ElseIf code = "5564" Then
            retVal = "Σ.Μ.Π.& Αναγνώριση Φορολογικού Κινδύνου"
        ElseIf code = "5566" Then
            retVal = "Παραγραφή ΔΣΑ και Αναγνώριση Φορ.Κινδύνου"
        ElseIf code = "5568" Then
            retVal = "Επανεκκίνηση ΔΣΑ λόγω Αντισυμβατ.Προσφυγών"
        ElseIf code = "5570" Then
            retVal = "Επανεκκίνηση ΔΣΑ λόγω Ενστάσεων"
        ElseIf code = "5572" Then
            retVal = "Επανεκκίνηση ΔΣΑ μετά από δικαστικές αποφάσεις"
        ElseIf code = "5574" Then
            retVal = "Λοιπή Περίπτωση 1"
        ElseIf code = "5576" Then
            retVal = "Λοιπή Περίπτωση 2"
        ElseIf code = "5578" Then
            retVal = "Λοιπή Περίπτωση 3"
        ElseIf code = "5580" Then
            retVal = "Λοιπή Περίπτωση 4"
        ElseIf code = "5582" Then
            retVal = "Λοιπή Περίπτωση 5"
        ElseIf code = "5584" Then
            retVal = "Λοιπή Περίπτωση 6"
        ElseIf code = "5586" Then
            retVal = "Λοιπή Περίπτωση 7"
        ElseIf code = "5588" Then
            retVal = "Λοιπή Περίπτωση 8"
        ElseIf code = "5590" Then
            retVal = "Λοιπή Περίπτωση 9"
        ElseIf code = "5592" Then
            retVal = "Λοιπή Περίπτωση 10"
        ElseIf code = "5594" Then
            retVal = "Λοιπή Περίπτωση 11"
        ElseIf code = "5596" Then
            retVal = "Λοιπή Περίπτωση 12"
        ElseIf code = "5598" Then
            retVal = "Λοιπή Περίπτωση 13"
        ElseIf code = "5600" Then
            retVal = "Λοιπή Περίπτωση 14"
        ElseIf code = "5602" Then
            retVal = "Λοιπή Περίπτωση 15"
        ElseIf code = "5604" Then
            retVal = "Λοιπή Περίπτωση 16"
        ElseIf code = "5606" Then
            retVal = "Λοιπή Περίπτωση 17"
        ElseIf code = "5608" Then
            retVal = "Λοιπή Περίπτωση 18"
        ElseIf code = "5610" Then
            retVal = "Λοιπή Περίπτωση 19"
        End If
        Return retVal
    End Function
    ''' <summary>
    ''' Sends the four fields in a fixed order. Each is tagged with its label's Tag so that
    ''' LoadValuesINC29 can find the rows again. formNoINCBLL29 must already exist.
    ''' </summary>
    Private Sub SaveValuesINC29()
        SaveComboINC29(lbl_disc, cmbmaindiv)
        SaveCheckBoxINC29(lbl_wethwrt, rub_yes, rub_No)
        SaveCheckBoxINC29(lbl_wetstan, rub_wethY, rub_wethN)
        SaveCheckBoxINC29(lbl_wethart, rubWethatri, rub_NoArte)
    End Sub
    ''' <summary>
    ''' Mirror of SaveValuesINC29, using the same label and control pairs. Restoring the second and
    ''' third answers raises their CheckedChanged handlers, so GroupBox4 and the grid are enabled
    ''' just as a user click would enable them.
    ''' </summary>
    Private Sub LoadValuesINC29()
        LoadCombosINC29(lbl_disc, cmbmaindiv)
        LoadCeckBoNoerYesINC29(lbl_wethwrt, rub_yes, rub_No)
        LoadCeckBoNoerYesINC29(lbl_wetstan, rub_wethY, rub_wethN)
        LoadCeckBoNoerYesINC29(lbl_wethart, rubWethatri, rub_NoArte)
    End Sub
    Private Sub SaveComboINC29(ByVal sender As System.Windows.Forms.Label, ByVal tmpcombo As WebControl.WebCombo)
        ' Tag holds the ID that LoadCombosINC29 copied from the stored row for this field.
        formNoINCBLL29.Data_FormINC.Id = EncodeToString(tmpcombo.Tag, "0")
        Try
            ' Reads the code paired with the selected text. With no selection the index is -1, the
            ' lookup fails, and the empty Catch leaves DataInput as it was; ControlCombos rejects
            ' a save with empty combo text before this runs.
            formNoINCBLL29.Data_FormINC.DataInput = tmpcombo.ItemData(tmpcombo.SelectedIndex)
        Catch ex As Exception
        End Try
        formNoINCBLL29.Data_FormINC.TagValue = sender.Tag
        formNoINCBLL29.Data_FormINC.Fyear = FinYear
        ' Called once per field, after Id, DataInput and TagValue have been set on the shared
        ' Data_FormINC object.
        formNoINCBLL29.AddFormINC()
    End Sub
    ''' <summary>
    ''' Encodes a yes/no pair as one number: 5055 when the first button is checked, 5056 when the
    ''' second is, and 0 when neither is. Example: rub_wethN checked gives DataInput 5056, stored
    ''' under lbl_wetstan's Tag.
    ''' </summary>
    Private Sub SaveCheckBoxINC29(ByVal sender As System.Windows.Forms.Label, ByVal type1 As System.Windows.Forms.RadioButton, ByVal type2 As System.Windows.Forms.RadioButton)
        ' The row ID lives on the first button's Tag, where LoadCeckBoNoerYesINC29 stores it.
        ' Until then the Tag holds the caption text set in the designer.
        formNoINCBLL29.Data_FormINC.Id = Val(EncodeToString(type1.Tag, "0"))
        If type1.Checked Then
            formNoINCBLL29.Data_FormINC.DataInput = 5055
        ElseIf type2.Checked Then
            formNoINCBLL29.Data_FormINC.DataInput = 5056
        Else
            formNoINCBLL29.Data_FormINC.DataInput = 0
        End If
        formNoINCBLL29.Data_FormINC.TagValue = sender.Tag
        formNoINCBLL29.Data_FormINC.Fyear = FinYear
        formNoINCBLL29.AddFormINC()
    End Sub
    ''' <summary>
    ''' Finds the stored row whose TagValue equals the label's Tag and uses the first match. It
    ''' shows that row's decoded outcome and keeps its ID on the combo's Tag for the next save. With
    ''' no DataSet, no table or no match, the combo is left unchanged.
    ''' </summary>
    Private Sub LoadCombosINC29(ByVal sender As System.Windows.Forms.Label, ByRef tmpcombo As WebControl.WebCombo)
        If Not ds Is Nothing Then
            If Not ds.Tables("Tbl_27INC") Is Nothing Then
                Dim dtr() As DataRow
                'φορτωνουμε τις τιμεσ του combo apo ton pinaka me entoli
                dtr = ds.Tables("Tbl_27INC").Select("TagValue='" & sender.Tag & "'")
                If dtr.Length > 0 Then
                    tmpcombo.Text = getComboTyposSxesis(EncodeToString(dtr(0).Item("DataInput"), ""))
                    tmpcombo.Tag = EncodeToString(dtr(0).Item("ID"), "0")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same lookup as LoadCombosINC29, applied to a yes/no pair: 5055 checks the first button, 5056
    ''' the second, and any other value changes neither. Checking a button here raises its
    ''' CheckedChanged handler.
    ''' </summary>
    Private Sub LoadCeckBoNoerYesINC29(ByVal sender As System.Windows.Forms.Label, ByVal type1 As System.Windows.Forms.RadioButton, ByVal type2 As System.Windows.Forms.RadioButton)

        If Not ds Is Nothing Then
            If Not ds.Tables("Tbl_27INC") Is Nothing Then
                Dim dtr() As DataRow
                'φορτωνουμε τις τιμεσ του combo apo ton pinaka me entoli
                dtr = ds.Tables("Tbl_27INC").Select("TagValue='" & sender.Tag & "'")
                If dtr.Length > 0 Then
                    If EncodeToString(dtr(0).Item("DataInput"), "0") = 5055 Then
                        type1.Checked = True
                    ElseIf EncodeToString(dtr(0).Item("DataInput"), "0") = 5056 Then
                        type2.Checked = True
                    End If

                    ' Stored on the first button whatever the saved answer, because
                    ' SaveCheckBoxINC29 reads the ID only from there.
                    type1.Tag = EncodeToString(dtr(0).Item("ID"), "0")
                End If
            End If
        End If

    End Sub
#Region "Functions"
    ''' <summary>
    ''' Hands each grid row to the business object, reading column 0 as Id, column 1 as FlagC1 and
    ''' column 2 as DataInput. Column 3 holds only the row number and is not sent.
    ''' </summary>
    Private Sub InsertArticals32()

        Dim i As Integer

        ' Stops one row short, treating the grid's last row as the empty row for new entries.
        ' Example: three items plus that row give Count 4, so i runs from 0 to 2; a grid holding
        ' only the entry row gives 0 to -1 and no calls.
        For i = 0 To grd_detailsArti.Rows.Count - 2
            ' Column 0 holds the stored ID for rows that came from DisplaygrdArtical; rows typed
            ' in by the user have none.
            formNoINCBLL29.Data_FormINCArticals.Id = grd_detailsArti.Rows(i).Cells(0).Value
            formNoINCBLL29.Data_FormINCArticals.FlagC1 = EncodeToString(grd_detailsArti.Rows(i).Cells(1).Value, "")
            formNoINCBLL29.Data_FormINCArticals.DataInput = EncodeToString(grd_detailsArti.Rows(i).Cells(2).Value, "")
            formNoINCBLL29.AddFormIncArticals()

        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from Tbl_27INCArtcls sorted by ID, putting ID, FlagC1 and DataInput into
    ''' columns 0 to 2. Each Rows.Add raises RowsAdded, which renumbers column 3.
    ''' </summary>
    Private Sub DisplaygrdArtical()
        ' Cleared even when no data is available, so a missing table leaves the grid without
        ' stored rows.
        grd_detailsArti.Rows.Clear()

        Dim numRows As Integer = 0

        If Not ds Is Nothing Then
            If Not ds.Tables("Tbl_27INCArtcls") Is Nothing Then
                Dim dtr As DataRow
                For Each dtr In ds.Tables("Tbl_27INCArtcls").Select("", "ID")
                    grd_detailsArti.Rows.Add()
                    grd_detailsArti.Rows(numRows).Cells(0).Value = EncodeToString(dtr.Item("ID"), "0")
                    grd_detailsArti.Rows(numRows).Cells(1).Value = EncodeToString(dtr.Item("FlagC1"), "")
                    grd_detailsArti.Rows(numRows).Cells(2).Value = EncodeToString(dtr.Item("DataInput"), "")
                    numRows += 1
                Next
                ' Numbers the last row, the entry row, with the total row count. Example: two
                ' stored items give three rows, so the entry row gets 3, which matches the
                ' RowsAdded numbering.
                grd_detailsArti.Rows(grd_detailsArti.Rows.Count - 1).Cells(3).Value = grd_detailsArti.Rows.Count
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs entirely on the UI thread. It shows the wait window and repaints so the window appears
    ''' before the blocking calls. It then gathers the four fields and all grid rows into a fresh
    ''' business object and commits them with Insert29 for the tax year.
    ''' </summary>
    Private Sub SaveINC29()
        tmpDetailsForm = New frm_wait
        tmpDetailsForm.Show()
        Me.Refresh()
        Try
        exceptionObj = BrasatiaException.BrasatiaException.getNewObject
        formNoINCBLL29 = New W23ACBLL.FormNoINC_BLL
        SaveValuesINC29()
        InsertArticals32()
        ' On success, the DataSet, answers and grid are reloaded so the tags and column 0 hold the
        ' stored IDs. On failure, the form keeps what the user entered and shows exceptionObj's
        ' DatabaseError.
        If formNoINCBLL29.Insert29(frmMainForm.strTaxYear, exceptionObj) Then
            LoadINC29Tbl1()
            LoadValuesINC29()
            DisplaygrdArtical()
            tmpDetailsForm.Close()
            Me.Refresh()
            Dim tmpres As DialogResult = MessageBox.Show("Η αποθήκευση ολοκληρώθηκε με επιτυχία", frmMainForm.strProgDesc, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            tmpDetailsForm.Close()
            ' Lets the closed wait window disappear before the error box takes over.
            Application.DoEvents()
            Dim tmpres As DialogResult = MessageBox.Show(exceptionObj.DatabaseError, frmMainForm.strProgDesc, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Finally
        ' Released on both paths. On success, LoadINC29Tbl1 has already replaced and released it.
        formNoINCBLL29 = Nothing
        tmpDetailsForm.Dispose()
        Me.Refresh()
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Saves only when ControlCombos accepts the form.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If ControlCombos() Then
            SaveINC29()
        End If
    End Sub
    ''' <summary>
    ''' Commits each edit at once, so a value still being typed is already in the cell when a save
    ''' reads the grid.
    ''' </summary>
    Private Sub grd_detailsArti_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd_detailsArti.CurrentCellDirtyStateChanged
        If grd_detailsArti.IsCurrentCellDirty Then
            grd_detailsArti.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub
    ''' <summary>
    ''' Handling this event keeps the grid from showing its default error dialog for a bad cell
    ''' value.
    ''' </summary>
    Private Sub grd_detailsArti_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grd_detailsArti.DataError
        e.Cancel = False
    End Sub
    ''' <summary>
    ''' Renumbers every row in hidden column 3, from 1 upward, each time rows are added, whatever
    ''' the number of rows in the event. Example: after loading two items, the rows read 1, 2, 3,
    ''' counting the entry row.
    ''' </summary>
    Private Sub grd_detailsArti_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grd_detailsArti.RowsAdded
        Dim rowNo As Integer = 1
        Dim dgvRow As DataGridViewRow
        For Each dgvRow In grd_detailsArti.Rows
            dgvRow.Cells(3).Value = rowNo
            rowNo += 1
        Next
    End Sub
    ''' <summary>
    ''' Works while any control has focus, because the designer sets KeyPreview and the form sees
    ''' the key first.
    ''' </summary>
    Private Sub FormINC_29_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Runs on a worker thread, so InvokeRequired is normally True and Invoke runs LoadFormData on
    ''' the UI thread, blocking the worker until it ends. The BeginInvoke branch covers a call made
    ''' on the UI thread. An exception from LoadFormData comes back through Invoke and is reported
    ''' by ShowLoadError, which also disables saving of the partly filled form.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try
            If Me.InvokeRequired Then
                Dim d As New cl(AddressOf LoadFormData)
                Me.Invoke(d)
            Else
                Dim d As New cl(AddressOf LoadFormData)
                Me.BeginInvoke(d)
            End If
        Catch ex As Exception
            Me.BeginInvoke(New Action(Of String)(AddressOf ShowLoadError), ex.Message)
        End Try

    End Sub
    Private Sub ShowLoadError(ByVal message As String)
        btn_save.Enabled = False
        MessageBox.Show(message, frmMainForm.strProgDesc, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
    ''' <summary>
    ''' When the second question is answered yes, the third is forced to yes and unlocked. Checking
    ''' rubWethatri also enables the grid through that button's own handler.
    ''' DeleteExternalMeleteArtical then asks whether to delete all items if the grid holds any, and
    ''' declining keeps the yes answer.
    ''' </summary>
    Private Sub CheckBoxHandlerYes(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rub_wethY.CheckedChanged
        If rub_wethY.Checked = True Then
            rubWethatri.Checked = True
            rub_NoArte.Checked = False
            GroupBox4.Enabled = True


            DeleteExternalMeleteArtical()

        End If

    End Sub
    ''' <summary>
    ''' A no answer to the second question also unlocks the third question, which the designer
    ''' leaves disabled. Nothing in this class disables it again.
    ''' </summary>
    Private Sub CheckBoxHandlerNo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rub_wethN.CheckedChanged
        If rub_wethN.Checked = True Then
            GroupBox4.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Deletes the row at currentRowIndex after confirmation. A row whose stored ID is above 0 is
    ''' deleted through deleteArtcals, then the DataSet is reloaded and the row removed from the grid. A row
    ''' without such an ID is only removed from the grid. Any exception, such as an index outside
    ''' the rows, is swallowed.
    ''' </summary>
    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        If MessageBox.Show("Θέλετε να διαγράψετε την επιλεγμένη γραμμή;", frmMainForm.strProgDesc, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                deleteArtId = EncodeToString(grd_detailsArti.Rows(currentRowIndex).Cells(0).Value, "0")
                ' Only stored rows go to the database. Here only the table is reloaded and the
                ' row removed from the grid; the answers are left as they are.
                If deleteArtId > 0 Then
                    tmpDetailsForm = New frm_wait
                    tmpDetailsForm.Show()
                    Me.Refresh()
                    formNoINCBLL29 = New W23ACBLL.FormNoINC_BLL
                    exceptionObj = BrasatiaException.BrasatiaException.getNewObject
                    If formNoINCBLL29.deleteArtcals(frmMainForm.strTaxYear, deleteArtId, exceptionObj) Then
                        LoadINC29Tbl1()
                        grd_detailsArti.Rows.RemoveAt(currentRowIndex)
                        tmpDetailsForm.Close()
                        Me.Refresh()
                        Dim tmpres As DialogResult = MessageBox.Show("Η διαγραφή ολοκληρώθηκε", frmMainForm.strProgDesc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        tmpDetailsForm.Close()
                        Application.DoEvents()
                        Dim tmpres As DialogResult = MessageBox.Show(exceptionObj.DatabaseError, frmMainForm.strProgDesc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    tmpDetailsForm.Dispose()
                    Application.DoEvents()
                    ' Skips the local RemoveAt, because the deleted row has already been removed
                    ' from the grid.
                    Exit Sub
                End If
                ' The row was never stored, so it is removed from the grid only.
                grd_detailsArti.Rows.RemoveAt(currentRowIndex)
                MessageBox.Show("Η διαγραφή ολοκληρώθηκε", frmMainForm.strProgDesc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                If Not tmpDetailsForm Is Nothing Then tmpDetailsForm.Dispose()
            End Try
        End If
    End Sub
    Private Sub grd_detailsArti_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grd_detailsArti.CellMouseClick
        ' Fires for any mouse button, so a right-click on a cell also picks the row that the
        ' context menu deletes.
        currentRowIndex = e.RowIndex
    End Sub
    ''' <summary>
    ''' A right-click opens the delete menu at the pointer.
    ''' </summary>
    Private Sub grd_detailsArti_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd_detailsArti.MouseClick
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Show(grd_detailsArti, e.Location)
        End If
    End Sub
    ''' <summary>
    ''' Answering no to the third question offers to delete all items.
    ''' </summary>
    Private Sub CheckBoxHandlerNoExternal(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rub_NoArte.CheckedChanged
        If rub_NoArte.Checked = True Then
            DeleteExternalMeleteArtical()
        End If
    End Sub
    ''' <summary>
    ''' Acts only when the grid holds more than its entry row. On Yes, it deletes every stored item
    ''' for the tax year through deleteArtcalsall, then clears the grid and disables it. On No, it
    ''' re-checks rubWethatri, which unchecks rub_NoArte in the same group and keeps the grid
    ''' enabled.
    ''' </summary>
    Private Sub DeleteExternalMeleteArtical()
        If grd_detailsArti.Rows.Count > 1 Then
            If MessageBox.Show("Συμφωνείτε με την διαγραφη των αρθρων", frmMainForm.strProgDesc, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                formNoINCBLL29 = New W23ACBLL.FormNoINC_BLL
                exceptionObj = BrasatiaException.BrasatiaException.getNewObject

                formNoINCBLL29.deleteArtcalsall(frmMainForm.strTaxYear, exceptionObj)
                grd_detailsArti.Rows.Clear()
                grd_detailsArti.Enabled = False
            Else
                rubWethatri.Checked = True
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' A yes answer to the third question is the only thing that enables the grid, which the
    ''' designer leaves disabled.
    ''' </summary>
    Private Sub CheckBoxHandlerYesExternal(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rubWethatri.CheckedChanged
        If rubWethatri.Checked = True Then
            grd_detailsArti.Enabled = True

        End If

    End Sub
    ''' <summary>
    ''' Checks, in order, the outcome text, the first question and the second question, and stops at
    ''' the first failure with a message and a focus move. It returns True only when all three pass;
    ''' the third question is not checked. Example: with an outcome picked and rub_No checked, but
    ''' neither rub_wethY nor rub_wethN checked, it shows the second-question message and returns
    ''' False.
    ''' </summary>
    Private Function ControlCombos() As Boolean
        Dim noerror As Boolean = False

        ' Empty text means no outcome is selected, because the list is a drop-down list with no
        ' free typing.
        If cmbmaindiv.Text.Trim = "" Then

            Dim tmpres As DialogResult
            tmpres = MessageBox.Show("Προσοχή δεν έχει επιλεγεί κέντρο κόστους! Παρακαλούμε επιλέξτε από την λίστα", frmMainForm.strProgDesc, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Dim tmpfocus As Boolean
            tmpfocus = cmbmaindiv.Focus

        ElseIf rub_yes.Checked = False And rub_No.Checked = False Then
            Dim tmpres As DialogResult
            tmpres = MessageBox.Show("Προσοχή δεν έχει επιλεγεί Αν έχει ετ! Παρακαλούμε επιλέξτε από την λίστα", frmMainForm.strProgDesc, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GroupBox2.Focus()

        ElseIf rub_wethY.Checked = False And rub_wethN.Checked = False Then
            Dim tmpres As DialogResult
            tmpres = MessageBox.Show("Προσοχή δεν έχει επιλεγεί Αν έχει ετ! Παρακαλούμε επιλέξτε από την λίστα", frmMainForm.strProgDesc, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Dim tmpfocus As Boolean
            tmpfocus = GroupBox3.Focus

        Else
            noerror = True
            Return noerror
        End If
        Return noerror

    End Function
    ''' <summary>
    ''' Parameterless delegate through which BackgroundWorker1_DoWork marshals LoadFormData to the
    ''' UI thread.
    ''' </summary>
    Private Delegate Sub cl()
End Class

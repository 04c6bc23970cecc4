Option Strict On
Option Explicit On


Partial Public Class WebForm1

    '''<summary>
    '''Button3 vezérl§lszög.
    '''</summary>
    '''<remarks>
    '''Automatikusan létrejött.
    '''Módosítás el§tt helyezze át a separate code fájlba.
    '''</remarks>
    Protected WithEvents Button3 As System.Web.UI.WebControls.Button

    '''<summary>
    '''Label1 vezérl§lszög.
    '''</summary>
    '''<remarks>
    '''Automatikusan létrejött.
    '''Módosítás el§tt helyezze át a separate code fájlba.
    '''</remarks>
    Protected WithEvents Label1 As System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox2 vezérl§lszög.
    '''</summary>
    '''<remarks>
    '''Automatikusan létrejött.
    '''Módosítás el§tt helyezze át a separate code fájlba.
    '''</remarks>
    Protected WithEvents TextBox2 As System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox1 vezérl§lszög.
    '''</summary>
    '''<remarks>
    '''Automatikusan létrejött.
    '''Módosítás el§tt helyezze át a separate code fájlba.
    '''</remarks>
    Protected WithEvents TextBox1 As System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label2 vezérl§lszög.
    '''</summary>
    '''<remarks>
    '''Automatikusan létrejött.
    '''Módosítás el§tt helyezze át a separate code fájlba.
    '''</remarks>
    Protected WithEvents Label2 As System.Web.UI.WebControls.Label

    '''<summary>
    '''Button2 vezérl§lszög.
    '''</summary>
    '''<remarks>
    '''Automatikusan létrejött.
    '''Módosítás el§tt helyezze át a separate code fájlba.
    '''</remarks>
    Protected WithEvents Button2 As System.Web.UI.WebControls.Button

    '''<summary>
    '''Button1 vezérl§lszög.
    '''</summary>
    '''<remarks>
    '''Automatikusan létrejött.
    '''Módosítás el§tt helyezze át a separate code fájlba.
    '''</remarks>
    Protected WithEvents Button1 As System.Web.UI.WebControls.Button

    '''<summary>
    '''Label3 vezérl§lszög.
    '''</summary>
    '''<remarks>
    '''Automatikusan létrejött.
    '''Módosítás el§tt helyezze át a separate code fájlba.
    '''</remarks>
    Protected WithEvents Label3 As System.Web.UI.WebControls.Label

    '''<summary>
    '''Label4 vezérl§lszög.
    '''</summary>
    '''<remarks>
    '''Automatikusan létrejött.
    '''Módosítás el§tt helyezze át a separate code fájlba.
    '''</remarks>
    Protected WithEvents Label4 As System.Web.UI.WebControls.Label

    '''<summary>
    '''ListBox1 vezérl§lszög.
    '''</summary>
    '''<remarks>
    '''Automatikusan létrejött.
    '''Módosítás el§tt helyezze át a separate code fájlba.
    '''</remarks>
    Protected WithEvents ListBox1 As System.Web.UI.WebControls.ListBox

    '''<summary>
    '''ListBox2 vezérl§lszög.
    '''</summary>
    '''<remarks>
    '''Automatikusan létrejött.
    '''Módosítás el§tt helyezze át a separate code fájlba.
    '''</remarks>
    Protected WithEvents ListBox2 As System.Web.UI.WebControls.ListBox

End Class

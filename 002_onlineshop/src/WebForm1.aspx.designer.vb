Option Strict On
Option Explicit On


Partial Public Class WebForm1

    '''<summary>
    '''Label2 vezérlő.
    '''</summary>
    '''<remarks>
    '''Módosítás: Auto-genererált mező.
    '''Eltolás: Ha módosítani szeretné az elrendezést, mozgassa az Auto-genererált mező deklarációját a Forráska fájl és a Designer fájl között.
    '''</remarks>
    Protected WithEvents Label2 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''RadioButtonList1 vezérlő.
    '''</summary>
    '''<remarks>
    '''Módosítás: Auto-genererált mező.
    '''Eltolás: Ha módosítani szeretné az elrendezést, mozgassa az Auto-genererált mező deklarációját a Forráska fájl és a Designer fájl között.
    '''</remarks>
    Protected WithEvents RadioButtonList1 As Global.System.Web.UI.WebControls.RadioButtonList

    '''<summary>
    '''CheckBox1 vezérlő.
    '''</summary>
    '''<remarks>
    '''Módosítás: Auto-genererált mező.
    '''Eltolás: Ha módosítani szeretné az elrendezést, mozgassa az Auto-genererált mező deklarációját a Forráska fájl és a Designer fájl között.
    '''</remarks>
    Protected WithEvents CheckBox1 As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''TextBox1 vezérlő.
    '''</summary>
    '''<remarks>
    '''Módosítás: Auto-genererált mező.
    '''Eltolás: Ha módosítani szeretné az elrendezést, mozgassa az Auto-genererált mező deklarációját a Forráska fájl és a Designer fájl között.
    '''</remarks>
    Protected WithEvents TextBox1 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''CheckBox2 vezérlő.
    '''</summary>
    '''<remarks>
    '''Módosítás: Auto-genererált mező.
    '''Eltolás: Ha módosítani szeretné az elrendezést, mozgassa az Auto-genererált mező deklarációját a Forráska fájl és a Designer fájl között.
    '''</remarks>
    Protected WithEvents CheckBox2 As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''CheckBox3 vezérlő.
    '''</summary>
    '''<remarks>
    '''Módosítás: Auto-genererált mező.
    '''Eltolás: Ha módosítani szeretné az elrendezést, mozgassa az Auto-genererált mező deklarációját a Forráska fájl és a Designer fájl között.
    '''</remarks>
    Protected WithEvents CheckBox3 As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''Label1 vezérlő.
    '''</summary>
    '''<remarks>
    '''Módosítás: Auto-genererált mező.
    '''Eltolás: Ha módosítani szeretné az elrendezést, mozgassa az Auto-genererált mező deklarációját a Forráska fájl és a Designer fájl között.
    '''</remarks>
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Button1 vezérlő.
    '''</summary>
    '''<remarks>
    '''Módosítás: Auto-genererált mező.
    '''Eltolás: Ha módosítani szeretné az elrendezést, mozgassa az Auto-genererált mező deklarációját a Forráska fájl és a Designer fájl között.
    '''</remarks>
    Protected WithEvents Button1 As Global.System.Web.UI.WebControls.Button
End Class

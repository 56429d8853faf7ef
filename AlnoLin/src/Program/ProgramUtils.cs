/*
 * Keyboard focus helpers for forms. FormProcessCmdKey moves focus forward on Enter or Down and
 * backward on Up for ordinary controls. Inside DataGrid, DataGridTextBox and DataGridView only
 * Alt+Down and Alt+Up move focus, which leaves plain arrows to the grid. It returns true when it
 * handled the key. SetFormCursor swaps the active form's cursor and returns the previous one so
 * the caller can restore it.
 */
using System.Windows.Forms;

namespace AlnoLin.Program
{
  public sealed class ProgramUtils
  {
    #region Public functions

    public static bool FormProcessCmdKey(Keys enuKeyData, Form oForm)
    {
      bool boResult = false;

      try
      {
        // This is checked first, so keys typed while a DataGridView cell is being edited are never
        // taken.
        if (oForm.ActiveControl as IDataGridViewEditingControl != null)
        {
          return boResult; 
        }
        if (oForm.ActiveControl as DataGrid != null)
        {
          if (enuKeyData == (Keys.Alt | Keys.Down))
          {
            oForm.SelectNextControl(oForm.ActiveControl, true, true, true, true);
            oForm.ActiveControl.Select();
            boResult = true;
          }
          else if (enuKeyData == (Keys.Alt | Keys.Up))
          {
            oForm.SelectNextControl(oForm.ActiveControl, false, true, true, true);
            oForm.ActiveControl.Select();
            boResult = true;
          }
        }
        else if (oForm.ActiveControl as DataGridTextBox != null)
        {
          if (enuKeyData == (Keys.Alt | Keys.Down))
          {
            oForm.SelectNextControl(oForm.ActiveControl, true, true, true, true);
            oForm.ActiveControl.Select();
            boResult = true;
          }
          else if (enuKeyData == (Keys.Alt | Keys.Up))
          {
            // Alt+Up searches backward from the text box's Parent rather than the text box itself,
            // so focus leaves the grid that contains it.
            oForm.SelectNextControl(oForm.ActiveControl.Parent, false, true, true, true);
            oForm.ActiveControl.Select();
            boResult = true;
          }
        }
        else if (oForm.ActiveControl as DataGridView != null)
        {
          if (enuKeyData == (Keys.Alt | Keys.Down))
          {
            oForm.SelectNextControl(oForm.ActiveControl, true, true, true, true);
            oForm.ActiveControl.Select();
            boResult = true;
          }
          else if (enuKeyData == (Keys.Alt | Keys.Up))
          {
            oForm.SelectNextControl(oForm.ActiveControl, false, true, true, true);
            oForm.ActiveControl.Select();
            boResult = true;
          }
        }
        else
        {
          switch (enuKeyData)
          {
            case Keys.Enter:
            case Keys.Down:
              oForm.SelectNextControl(oForm.ActiveControl, true, true, true, true);
              oForm.ActiveControl.Select();
              boResult = true;
              break;
            case Keys.Up:
              oForm.SelectNextControl(oForm.ActiveControl, false, true, true, true);
              oForm.ActiveControl.Select();
              boResult = true;
              break;
            default:
              break;
          }
        }
      }
      catch
      {
        // Any exception while moving focus gives false, so the key falls back to the form's
        // default processing.
        boResult = false;
      }
      return boResult;
    }
    //  -----------------------------------------------------------------------   
    public static Cursor SetFormCursor(Cursor oCursorToSet)
    {
      Cursor current_FormCursor = null;

      // With no active form, nothing changes and null is returned. Passing a null cursor only
      // reads the current one.
      if (Form.ActiveForm != null)
      {
        current_FormCursor = Form.ActiveForm.Cursor;
        if (oCursorToSet != null)
        {
          Form.ActiveForm.Cursor = oCursorToSet;
        }
      }
      return current_FormCursor;
    }
    #endregion Public functions
  }
}

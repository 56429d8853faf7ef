/*
 * Shows a modal one-line text input dialog and returns what was typed, optionally placed next to a
 * given control. The overloads fill in Application.ProductName as the title and -1, -1 as "no
 * position", which keeps the form's centred start. The control-aligned overloads first ask
 * DisplayOnScreen for a screen rectangle, then pass its Top and Left as the position.
 */
using System;
using System.Windows.Forms;
using System.Drawing;
using AlnoLin.General.InputBoxesForms;

namespace AlnoLin.General
{
    public class InputBoxes
  {
   /// <summary>
   /// Places the box at the control's left edge, just below it. The width is clamped to the working
   /// area. If the height fits neither above nor below, it shrinks to the larger gap. Example:
   /// working area 1024x768 and control top 700, height 20, left 800, requested 402x122. The box
   /// starts at (800, 720). The union is 1202 wide, so X shifts left by 178 to 622. The union is
   /// 842 tall, so Y flips above the control to 700 - 122 = 578.
   /// </summary>
   public static System.Drawing.Rectangle  DisplayOnScreen(System.Windows.Forms.Control oBaseCtrlToAlignDisplay, int inWidthToDisplay, int inHeightToDisplay)
    {
      System.Drawing.Rectangle scrWorkingArea = System.Windows.Forms.Screen.GetWorkingArea(oBaseCtrlToAlignDisplay);
      System.Drawing.Rectangle ctrlToAlignRectangleOnScreen = oBaseCtrlToAlignDisplay.RectangleToScreen(oBaseCtrlToAlignDisplay.DisplayRectangle);
      
      if (inWidthToDisplay > scrWorkingArea.Width) inWidthToDisplay = scrWorkingArea.Width;

	    //Το ύψος του Screen κάτω από τo Control
      int ctrlToAlignBottomHeight = scrWorkingArea.Height - (ctrlToAlignRectangleOnScreen.Top + ctrlToAlignRectangleOnScreen.Height);
      //	Το ύψος του Screen πάνω από το Control
      int ctrlToAlignTopHeight = ctrlToAlignRectangleOnScreen.Top;
      if (inHeightToDisplay > ctrlToAlignTopHeight &&  inHeightToDisplay > ctrlToAlignBottomHeight)
      {
        inHeightToDisplay = ctrlToAlignTopHeight > ctrlToAlignBottomHeight ?  ctrlToAlignTopHeight : ctrlToAlignBottomHeight;
      }
      //	Δημιουργία ενός Rectangle με τις διαστάσεις του Browse Form.
      System.Drawing.Rectangle browseFormRectangleOnScreen = new Rectangle(ctrlToAlignRectangleOnScreen.Left, ctrlToAlignRectangleOnScreen.Top + ctrlToAlignRectangleOnScreen.Height, inWidthToDisplay, inHeightToDisplay);

      //Δοκιμή για να δούμε αν το ύψος μεγαλώνει το Rectangle του Screen
      System.Drawing.Rectangle rectForScreenAndBrowseFormUnion = Rectangle.Union(scrWorkingArea, browseFormRectangleOnScreen);
      //We now have calculate a rectangle surrounding the box and the textbox. 
      //Find out if the box or the textbox goes offscreen and adjust as necessary. 

      if (rectForScreenAndBrowseFormUnion.Width > scrWorkingArea.Width)
      {
        browseFormRectangleOnScreen.X -= rectForScreenAndBrowseFormUnion.Width - scrWorkingArea.Width;
      }
      if (rectForScreenAndBrowseFormUnion.Height > scrWorkingArea.Height)
      {
        browseFormRectangleOnScreen.Y = ctrlToAlignRectangleOnScreen.Top - inHeightToDisplay;
      }
	    return browseFormRectangleOnScreen;
	  }
    //  -----------------------------------------------------------------------   
    public static String InputBoxStr(String cFormTitle, String cMessage, String cDefaultValue, int iFormTop, int iFormLeft)
    {
      Frm_InputBoxStr frmInputBox = new Frm_InputBoxStr();

      frmInputBox.Text          = cFormTitle; 
      frmInputBox.lbl_Message.Text     = cMessage;
      frmInputBox.TextBoxValue = cDefaultValue; 
      // Manual placement applies only when both coordinates are non-negative. Otherwise the
      // designer's CenterScreen start position stays in effect.
      if (iFormTop > -1  &&  iFormLeft > -1)
			{
      frmInputBox.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
			frmInputBox.Top = iFormTop;
			frmInputBox.Left = iFormLeft;
			}
      // ShowDialog blocks until the form closes. The value is read afterwards: the typed text
      // after Continue, and "" after Cancel or closing the window, so "" may mean either cancel or
      // empty input.
      frmInputBox.ShowDialog();
      String result = frmInputBox.TextBoxValue;   
      // A form shown with ShowDialog is not disposed when it closes, hence the explicit Dispose
      // after reading the result.
      frmInputBox.Close();
      frmInputBox.Dispose();
      frmInputBox = null;
      return result;
    }
	  //  ---------------------------------------------------------------------------
    public static String InputBoxStr(String cMessage, String cDefaultValue, int iFormTop, int iFormLeft)
    {
      return InputBoxStr(Application.ProductName, cMessage, cDefaultValue, iFormTop, iFormLeft);
    }
    //  -----------------------------------------------------------------------   
    public static String InputBoxStr(String cMessage, String cDefaultValue)
    {
      return InputBoxStr(Application.ProductName, cMessage, cDefaultValue, -1, -1);
    }
    //  -----------------------------------------------------------------------   
    public static String InputBoxStr(String cFormTitle, String cMessage, String cDefaultValue)
    {
      return InputBoxStr(cFormTitle, cMessage, cDefaultValue, -1, -1);
    }
    //  -----------------------------------------------------------------------   
    public static String InputBoxStr(String cFormTitle, String cMessage, String cDefaultValue, Control oCtrlToAlignDisplay)
    {
      // This size only drives placement. The form's own size comes from its designer code.
      Rectangle InputBoxStrRectangle = DisplayOnScreen(oCtrlToAlignDisplay, 402, 122);
      return InputBoxStr(cFormTitle, cMessage, cDefaultValue, InputBoxStrRectangle.Top, InputBoxStrRectangle.Left);
    }
    //  -----------------------------------------------------------------------   
    public static String InputBoxStr(String cMessage, String cDefaultValue, Control oCtrlToAlignDisplay)
    {
      return InputBoxStr(Application.ProductName, cMessage, cDefaultValue, oCtrlToAlignDisplay);
    }
	  //  ---------------------------------------------------------------------------
	}
}

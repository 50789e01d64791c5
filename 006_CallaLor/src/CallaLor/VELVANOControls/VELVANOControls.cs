using System;
using System.Windows.Forms;

namespace CallaLor.VELVANOControls
{
	/// <summary>
	/// CallaLor sample controls
	/// control ComboBox
	/// </summary>
	public class VelvanoComboBox : System.Windows.Forms.ComboBox
	{
		/// <summary>
		/// Caller-assigned position; the control itself never reads or changes it, so it defaults
		/// to 0 until set.
		/// </summary>
		private int i_Index;
		/// <summary>
		/// Constructor
		/// </summary>
		public VelvanoComboBox()
		{
		}

		/// <summary>
		/// Get and set control index
		/// </summary>
		public int Index
		{
			get 
			{
				return i_Index;
			}
			set 
			{
				i_Index = value;
			}
		}
	}

	/// <summary>
	/// CallaLor sample controls
	/// Control CheckBox
	/// </summary>
	public class VelvanoCheckBox : System.Windows.Forms.CheckBox
	{
		/// <summary>
		/// Like the combo box index, this is only stored here and has no effect on the check box's
		/// behaviour.
		/// </summary>
		private int i_Index;
		/// <summary>
		/// Constructor
		/// </summary>
		public VelvanoCheckBox()
		{
		}

		/// <summary>
		/// Get and set control index
		/// </summary>
		public int Index
		{
			get
			{
				return i_Index;
			}
			set
			{
				i_Index = value;
			}
		}


	}

	/// <summary>
	/// CallaLor sample controls
	/// Control TextBox
	/// </summary>
	public class VelvanoTextBox : System.Windows.Forms.TextBox
	{
		/// <summary>
		/// Lets one handler tell which text box in a group raised an event; nothing in the control
		/// checks its range.
		/// </summary>
		private int i_Index;
		/// <summary>
		/// Constructor
		/// </summary>
		public VelvanoTextBox()
		{
		}

		/// <summary>
		/// Get and set control index
		/// </summary>
		public int Index
		{
			get
			{
				return i_Index;
			}
			set
			{
				i_Index = value;
			}
		}

	}
}

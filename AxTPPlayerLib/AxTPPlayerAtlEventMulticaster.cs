/*
 * Receives the player's COM event calls through _ITPPlayerAtlEvents, wraps each call's arguments
 * in an event-args object and hands it to the owning AxTPPlayerAtl, which raises the matching .NET
 * event.
 */
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace AxTPPlayerLib
{
	/// <summary>
	/// An event multicasting class for handling events fired from within this assembly.
	/// </summary>
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	public class AxTPPlayerAtlEventMulticaster : TPPlayerLib._ITPPlayerAtlEvents
	{
		private AxTPPlayerAtl	parent;

		public AxTPPlayerAtlEventMulticaster(AxTPPlayerAtl parent)
		{
			this.parent = parent;
		}

		#region ITPPlayerAtlEvents Members


		public virtual void OnMouseEvent(uint uMsg, uint wParam, int lParam)
		{
			_ITPPlayerAtlEvents_OnMouseEventEvent e = new _ITPPlayerAtlEvents_OnMouseEventEvent(uMsg, wParam, lParam);
			// The control is passed as sender, so subscribers see the control and not this
			// multicaster.
			parent.RaiseOnOnMouseEvent(parent, e);
		}

		public virtual void OnEvent(int eventCode, string eventDescript)
		{
			_ITPPlayerAtlEvents_OnEventEvent e = new _ITPPlayerAtlEvents_OnEventEvent(eventCode, eventDescript);
			// The event code and description are forwarded unchanged.
			parent.RaiseOnOnEvent(parent, e);
		}


		#endregion
	}
}

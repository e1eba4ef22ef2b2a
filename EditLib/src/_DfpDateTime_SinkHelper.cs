/*
 * Forwards the events of a _DfpDateTime event source to .NET delegates. The source calls the
 * _DfpDateTime methods on this object, and each method passes its arguments to the public delegate
 * field paired with it. Owning code in the assembly creates the helper, assigns or combines
 * delegates into those fields, and keeps a cookie in m_dwCookie. ClassInterfaceType.None means COM
 * sees only the implemented _DfpDateTime interface and no generated class interface.
 */
namespace EditLib
{
	using System.Runtime.InteropServices;
	using System.Runtime.InteropServices.ComTypes;
	/// Provide sink helper to support .Net IConnectionPoint.Advise signature
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _DfpDateTime_SinkHelper : _DfpDateTime
	{
		#region  _DfpDateTime Members 

		/// <summary>
		/// Every handler field is public so owning code can add or remove handlers by assigning to
		/// it directly; a null field means that event is ignored.
		/// </summary>
		public _DfpDateTime_ChangeEventHandler m_ChangeDelegate;

		public _DfpDateTime_AdvanceEventHandler m_AdvanceDelegate;

		public _DfpDateTime_ButtonHitEventHandler m_ButtonHitDelegate;

		public _DfpDateTime_ChangeModeEventHandler m_ChangeModeDelegate;

		public _DfpDateTime_ClickEventHandler m_ClickDelegate;

		public _DfpDateTime_DblClickEventHandler m_DblClickDelegate;

		public _DfpDateTime_InvalidDataEventHandler m_InvalidDataDelegate;

		public _DfpDateTime_UserErrorEventHandler m_UserErrorDelegate;

		public _DfpDateTime_PopUpEventHandler m_PopUpDelegate;

		public _DfpDateTime_PopUpCloseEventHandler m_PopUpCloseDelegate;

		public _DfpDateTime_KeyDownEventHandler m_KeyDownDelegate;

		public _DfpDateTime_KeyPressEventHandler m_KeyPressDelegate;

		public _DfpDateTime_KeyUpEventHandler m_KeyUpDelegate;

		public _DfpDateTime_MouseDownEventHandler m_MouseDownDelegate;

		public _DfpDateTime_MouseMoveEventHandler m_MouseMoveDelegate;

		public _DfpDateTime_MouseUpEventHandler m_MouseUpDelegate;

		public _DfpDateTime_OLECompleteDragEventHandler m_OLECompleteDragDelegate;

		public _DfpDateTime_OLEDragDropEventHandler m_OLEDragDropDelegate;

		public _DfpDateTime_OLEDragOverEventHandler m_OLEDragOverDelegate;

		public _DfpDateTime_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;

		public _DfpDateTime_OLESetDataEventHandler m_OLESetDataDelegate;

		public _DfpDateTime_OLEStartDragEventHandler m_OLEStartDragDelegate;

		/// <summary>
		/// Each event method follows this pattern: invoke the delegate if one is set, otherwise do
		/// nothing. With no handler, the event is dropped and any ref arguments reach the caller
		/// unchanged.
		/// </summary>
		public void Change()
		{
			if (this.m_ChangeDelegate != null)
			{
				this.m_ChangeDelegate();
				return;
			}
		}

		/// <summary>
		/// b is passed by ref, so a handler's write to it reaches the caller. With a multicast
		/// delegate, handlers run in order and each sees the previous handler's value. For example,
		/// if the first handler sets b to 1 and the second adds 1, the caller receives 2.
		/// </summary>
		public void Advance(short a, ref short b)
		{
			if (this.m_AdvanceDelegate != null)
			{
				this.m_AdvanceDelegate(a, ref b);
				return;
			}
		}

		public void ButtonHit(ref short a, ref short b)
		{
			if (this.m_ButtonHitDelegate != null)
			{
				this.m_ButtonHitDelegate(ref a, ref b);
				return;
			}
		}

		public void ChangeMode(ref short a)
		{
			if (this.m_ChangeModeDelegate != null)
			{
				this.m_ChangeModeDelegate(ref a);
				return;
			}
		}

		public void Click(ref short a)
		{
			if (this.m_ClickDelegate != null)
			{
				this.m_ClickDelegate(ref a);
				return;
			}
		}

		public void DblClick(ref short a)
		{
			if (this.m_DblClickDelegate != null)
			{
				this.m_DblClickDelegate(ref a);
				return;
			}
		}

		public void InvalidData(ref int a)
		{
			if (this.m_InvalidDataDelegate != null)
			{
				this.m_InvalidDataDelegate(ref a);
				return;
			}
		}

		public void UserError(short a, ref short b)
		{
			if (this.m_UserErrorDelegate != null)
			{
				this.m_UserErrorDelegate(a, ref b);
				return;
			}
		}

		public void PopUp(ref short a)
		{
			if (this.m_PopUpDelegate != null)
			{
				this.m_PopUpDelegate(ref a);
				return;
			}
		}

		public void PopUpClose()
		{
			if (this.m_PopUpCloseDelegate != null)
			{
				this.m_PopUpCloseDelegate();
				return;
			}
		}

		/// <summary>
		/// a is forwarded by ref and b by value, so only changes to a reach the caller.
		/// </summary>
		public void KeyDown(ref short a, short b)
		{
			if (this.m_KeyDownDelegate != null)
			{
				this.m_KeyDownDelegate(ref a, b);
				return;
			}
		}

		public void KeyPress(ref short a)
		{
			if (this.m_KeyPressDelegate != null)
			{
				this.m_KeyPressDelegate(ref a);
				return;
			}
		}

		public void KeyUp(ref short a, short b)
		{
			if (this.m_KeyUpDelegate != null)
			{
				this.m_KeyUpDelegate(ref a, b);
				return;
			}
		}

		/// <summary>
		/// All four arguments are passed by value, so handlers can read the mouse event but cannot
		/// change what the caller sees. MouseMove and MouseUp work the same way.
		/// </summary>
		public void MouseDown(short a, short b, int c, int d)
		{
			if (this.m_MouseDownDelegate != null)
			{
				this.m_MouseDownDelegate(a, b, c, d);
				return;
			}
		}

		public void MouseMove(short a, short b, int c, int d)
		{
			if (this.m_MouseMoveDelegate != null)
			{
				this.m_MouseMoveDelegate(a, b, c, d);
				return;
			}
		}

		public void MouseUp(short a, short b, int c, int d)
		{
			if (this.m_MouseUpDelegate != null)
			{
				this.m_MouseUpDelegate(a, b, c, d);
				return;
			}
		}

		public void OLECompleteDrag(ref int a)
		{
			if (this.m_OLECompleteDragDelegate != null)
			{
				this.m_OLECompleteDragDelegate(ref a);
				return;
			}
		}

		/// <summary>
		/// All six arguments are by ref, including the fpDataObject reference. A handler may
		/// replace the object or change the numeric values, and the caller sees the result.
		/// </summary>
		public void OLEDragDrop(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f)
		{
			if (this.m_OLEDragDropDelegate != null)
			{
				this.m_OLEDragDropDelegate(ref a, ref b, ref c, ref d, ref e, ref f);
				return;
			}
		}

		public void OLEDragOver(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f, ref short g)
		{
			if (this.m_OLEDragOverDelegate != null)
			{
				this.m_OLEDragOverDelegate(ref a, ref b, ref c, ref d, ref e, ref f, ref g);
				return;
			}
		}

		/// <summary>
		/// The bool b is by ref, so a handler can set it and the caller reads it back after the
		/// call.
		/// </summary>
		public void OLEGiveFeedback(ref int a, ref bool b)
		{
			if (this.m_OLEGiveFeedbackDelegate != null)
			{
				this.m_OLEGiveFeedbackDelegate(ref a, ref b);
				return;
			}
		}

		public void OLESetData(ref fpDataObject a, ref short b)
		{
			if (this.m_OLESetDataDelegate != null)
			{
				this.m_OLESetDataDelegate(ref a, ref b);
				return;
			}
		}

		public void OLEStartDrag(ref fpDataObject a, ref int b)
		{
			if (this.m_OLEStartDragDelegate != null)
			{
				this.m_OLEStartDragDelegate(ref a, ref b);
				return;
			}
		}

		#endregion

		#region  Definition for the advise sink 

		/// <summary>
		/// Holds the cookie for this sink's registration. The constructor sets it to 0, and nothing
		/// else in this class reads or changes it.
		/// </summary>
		public int m_dwCookie;

		#endregion

		/// <summary>
		/// The constructor is internal, so only code in this assembly can create the helper. It
		/// starts with the cookie at 0 and every handler null, so every event is a no-op until a
		/// delegate is assigned.
		/// </summary>
		internal _DfpDateTime_SinkHelper()
		{
			this.m_dwCookie = 0;
			this.m_ChangeDelegate = null;
			this.m_AdvanceDelegate = null;
			this.m_ButtonHitDelegate = null;
			this.m_ChangeModeDelegate = null;
			this.m_ClickDelegate = null;
			this.m_DblClickDelegate = null;
			this.m_InvalidDataDelegate = null;
			this.m_UserErrorDelegate = null;
			this.m_PopUpDelegate = null;
			this.m_PopUpCloseDelegate = null;
			this.m_KeyDownDelegate = null;
			this.m_KeyPressDelegate = null;
			this.m_KeyUpDelegate = null;
			this.m_MouseDownDelegate = null;
			this.m_MouseMoveDelegate = null;
			this.m_MouseUpDelegate = null;
			this.m_OLECompleteDragDelegate = null;
			this.m_OLEDragDropDelegate = null;
			this.m_OLEDragOverDelegate = null;
			this.m_OLEGiveFeedbackDelegate = null;
			this.m_OLESetDataDelegate = null;
			this.m_OLEStartDragDelegate = null;
		}
	}
}

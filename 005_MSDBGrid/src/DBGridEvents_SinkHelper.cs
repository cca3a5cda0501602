/*
 * Adapts calls on the DBGridEvents interface into calls on ordinary .NET delegates: each interface
 * method checks its matching public delegate field and, if one is set, invokes it with the same
 * arguments, otherwise returns doing nothing. Outside code subscribes by storing or combining
 * delegates into those fields, and can keep an integer in m_dwCookie alongside them. No method
 * returns a value, so any result goes back to the caller only through ref parameters, which the
 * delegates receive by reference. The class keeps no other state, and the methods can be called in
 * any order.
 */
using System.Runtime.InteropServices;

namespace MSDBGrid {
	/// <summary>
	/// FHidden flags the type as hidden in type library metadata, and ClassInterfaceType.None stops
	/// a class interface being generated, so COM callers reach this object only through the
	/// interfaces it implements, here DBGridEvents.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class DBGridEvents_SinkHelper : DBGridEvents {
		/// <summary>
		/// One field per interface method, each holding the delegate that method forwards to; a
		/// null field means that event is ignored. Because these are public fields rather than
		/// events, any code holding the sink can replace or clear a handler directly.
		/// </summary>
		public DBGridEvents_ClickEventHandler m_ClickDelegate;
		public DBGridEvents_DblClickEventHandler m_DblClickDelegate;
		public DBGridEvents_AfterColUpdateEventHandler m_AfterColUpdateDelegate;
		public DBGridEvents_AfterDeleteEventHandler m_AfterDeleteDelegate;
		public DBGridEvents_AfterInsertEventHandler m_AfterInsertDelegate;
		public DBGridEvents_AfterUpdateEventHandler m_AfterUpdateDelegate;
		public DBGridEvents_BeforeColUpdateEventHandler m_BeforeColUpdateDelegate;
		public DBGridEvents_BeforeDeleteEventHandler m_BeforeDeleteDelegate;
		public DBGridEvents_BeforeInsertEventHandler m_BeforeInsertDelegate;
		public DBGridEvents_BeforeUpdateEventHandler m_BeforeUpdateDelegate;
		public DBGridEvents_ColResizeEventHandler m_ColResizeDelegate;
		public DBGridEvents_HeadClickEventHandler m_HeadClickDelegate;
		public DBGridEvents_RowColChangeEventHandler m_RowColChangeDelegate;
		public DBGridEvents_RowResizeEventHandler m_RowResizeDelegate;
		public DBGridEvents_ScrollEventHandler m_ScrollDelegate;
		public DBGridEvents_SelChangeEventHandler m_SelChangeDelegate;
		public DBGridEvents_SplitChangeEventHandler m_SplitChangeDelegate;
		public DBGridEvents_MouseMoveEventHandler m_MouseMoveDelegate;
		public DBGridEvents_MouseDownEventHandler m_MouseDownDelegate;
		public DBGridEvents_MouseUpEventHandler m_MouseUpDelegate;
		public DBGridEvents_KeyUpEventHandler m_KeyUpDelegate;
		public DBGridEvents_KeyDownEventHandler m_KeyDownDelegate;
		public DBGridEvents_KeyPressEventHandler m_KeyPressDelegate;
		public DBGridEvents_ChangeEventHandler m_ChangeDelegate;
		public DBGridEvents_UnboundGetRelativeBookmarkEventHandler m_UnboundGetRelativeBookmarkDelegate;
		public DBGridEvents_UnboundReadDataEventHandler m_UnboundReadDataDelegate;
		public DBGridEvents_UnboundWriteDataEventHandler m_UnboundWriteDataDelegate;
		public DBGridEvents_UnboundAddDataEventHandler m_UnboundAddDataDelegate;
		public DBGridEvents_UnboundDeleteRowEventHandler m_UnboundDeleteRowDelegate;
		public DBGridEvents_ErrorEventHandler m_ErrorDelegate;
		public DBGridEvents_AfterColEditEventHandler m_AfterColEditDelegate;
		public DBGridEvents_BeforeColEditEventHandler m_BeforeColEditDelegate;
		public DBGridEvents_ColEditEventHandler m_ColEditDelegate;
		public DBGridEvents_ButtonClickEventHandler m_ButtonClickDelegate;
		public DBGridEvents_OnAddNewEventHandler m_OnAddNewDelegate;
		/// <summary>
		/// Starts at 0 in the constructor; no method in this class reads or changes it afterwards,
		/// so its value is whatever outside code stores there.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// Every method below follows this shape: a null field means the call is dropped silently,
		/// and a set field is invoked synchronously, so any exception the handler throws propagates
		/// out to whoever called the interface method.
		/// </summary>
		public void Click() {
			if (this.m_ClickDelegate != null) {
				this.m_ClickDelegate();
				return;
			}
		}
		public void DblClick() {
			if (this.m_DblClickDelegate != null) {
				this.m_DblClickDelegate();
				return;
			}
		}
		public void AfterColUpdate(short a) {
			if (this.m_AfterColUpdateDelegate != null) {
				this.m_AfterColUpdateDelegate(a);
				return;
			}
		}
		public void AfterDelete() {
			if (this.m_AfterDeleteDelegate != null) {
				this.m_AfterDeleteDelegate();
				return;
			}
		}
		public void AfterInsert() {
			if (this.m_AfterInsertDelegate != null) {
				this.m_AfterInsertDelegate();
				return;
			}
		}
		public void AfterUpdate() {
			if (this.m_AfterUpdateDelegate != null) {
				this.m_AfterUpdateDelegate();
				return;
			}
		}
		/// <summary>
		/// a is passed by value, while b and c are passed by reference, so values the handler
		/// assigns to b or c are what the caller reads back; with no handler both come back
		/// unchanged.
		/// </summary>
		public void BeforeColUpdate(short a, ref object b, ref short c) {
			if (this.m_BeforeColUpdateDelegate != null) {
				this.m_BeforeColUpdateDelegate(a, ref b, ref c);
				return;
			}
		}
		/// <summary>
		/// When several handlers are combined into this delegate they run in order and share a, so
		/// if the first sets a to 1 and the second reads it, the second sees 1, and the caller
		/// receives the value left by the last.
		/// </summary>
		public void BeforeDelete(ref short a) {
			if (this.m_BeforeDeleteDelegate != null) {
				this.m_BeforeDeleteDelegate(ref a);
				return;
			}
		}
		public void BeforeInsert(ref short a) {
			if (this.m_BeforeInsertDelegate != null) {
				this.m_BeforeInsertDelegate(ref a);
				return;
			}
		}
		public void BeforeUpdate(ref short a) {
			if (this.m_BeforeUpdateDelegate != null) {
				this.m_BeforeUpdateDelegate(ref a);
				return;
			}
		}
		public void ColResize(short a, ref short b) {
			if (this.m_ColResizeDelegate != null) {
				this.m_ColResizeDelegate(a, ref b);
				return;
			}
		}
		public void HeadClick(short a) {
			if (this.m_HeadClickDelegate != null) {
				this.m_HeadClickDelegate(a);
				return;
			}
		}
		/// <summary>
		/// The ref object a may be replaced by the handler, while b is a copy and changes to it
		/// stay inside the handler.
		/// </summary>
		public void RowColChange(ref object a, short b) {
			if (this.m_RowColChangeDelegate != null) {
				this.m_RowColChangeDelegate(ref a, b);
				return;
			}
		}
		public void RowResize(ref short a) {
			if (this.m_RowResizeDelegate != null) {
				this.m_RowResizeDelegate(ref a);
				return;
			}
		}
		public void Scroll(ref short a) {
			if (this.m_ScrollDelegate != null) {
				this.m_ScrollDelegate(ref a);
				return;
			}
		}
		public void SelChange(ref short a) {
			if (this.m_SelChangeDelegate != null) {
				this.m_SelChangeDelegate(ref a);
				return;
			}
		}
		public void SplitChange() {
			if (this.m_SplitChangeDelegate != null) {
				this.m_SplitChangeDelegate();
				return;
			}
		}
		/// <summary>
		/// All four arguments are copies, so nothing the handler does to them reaches the caller;
		/// the same holds for MouseDown and MouseUp.
		/// </summary>
		public void MouseMove(short a, short b, int c, int d) {
			if (this.m_MouseMoveDelegate != null) {
				this.m_MouseMoveDelegate(a, b, c, d);
				return;
			}
		}
		public void MouseDown(short a, short b, int c, int d) {
			if (this.m_MouseDownDelegate != null) {
				this.m_MouseDownDelegate(a, b, c, d);
				return;
			}
		}
		public void MouseUp(short a, short b, int c, int d) {
			if (this.m_MouseUpDelegate != null) {
				this.m_MouseUpDelegate(a, b, c, d);
				return;
			}
		}
		/// <summary>
		/// Only a is by reference; a handler can rewrite a, and that rewritten value is what the
		/// caller sees, while b is read-only from the caller's view.
		/// </summary>
		public void KeyUp(ref short a, short b) {
			if (this.m_KeyUpDelegate != null) {
				this.m_KeyUpDelegate(ref a, b);
				return;
			}
		}
		public void KeyDown(ref short a, short b) {
			if (this.m_KeyDownDelegate != null) {
				this.m_KeyDownDelegate(ref a, b);
				return;
			}
		}
		public void KeyPress(ref short a) {
			if (this.m_KeyPressDelegate != null) {
				this.m_KeyPressDelegate(ref a);
				return;
			}
		}
		public void Change() {
			if (this.m_ChangeDelegate != null) {
				this.m_ChangeDelegate();
				return;
			}
		}
		/// <summary>
		/// Three of the four arguments are by reference, so the handler can hand back values in a,
		/// c and d at once; b is input only.
		/// </summary>
		public void UnboundGetRelativeBookmark(ref object a, int b, ref object c, ref int d) {
			if (this.m_UnboundGetRelativeBookmarkDelegate != null) {
				this.m_UnboundGetRelativeBookmarkDelegate(ref a, b, ref c, ref d);
				return;
			}
		}
		/// <summary>
		/// a is handed on as received and b comes back by reference, while c is a copied flag.
		/// </summary>
		public void UnboundReadData(RowBuffer a, ref object b, bool c) {
			if (this.m_UnboundReadDataDelegate != null) {
				this.m_UnboundReadDataDelegate(a, ref b, c);
				return;
			}
		}
		public void UnboundWriteData(RowBuffer a, ref object b) {
			if (this.m_UnboundWriteDataDelegate != null) {
				this.m_UnboundWriteDataDelegate(a, ref b);
				return;
			}
		}
		public void UnboundAddData(RowBuffer a, ref object b) {
			if (this.m_UnboundAddDataDelegate != null) {
				this.m_UnboundAddDataDelegate(a, ref b);
				return;
			}
		}
		/// <summary>
		/// The handler may replace a, and the caller reads the replacement after this returns.
		/// </summary>
		public void UnboundDeleteRow(ref object a) {
			if (this.m_UnboundDeleteRowDelegate != null) {
				this.m_UnboundDeleteRowDelegate(ref a);
				return;
			}
		}
		/// <summary>
		/// b is the only value the handler can send back; a is a copy.
		/// </summary>
		public void Error(short a, ref short b) {
			if (this.m_ErrorDelegate != null) {
				this.m_ErrorDelegate(a, ref b);
				return;
			}
		}
		public void AfterColEdit(short a) {
			if (this.m_AfterColEditDelegate != null) {
				this.m_AfterColEditDelegate(a);
				return;
			}
		}
		/// <summary>
		/// Only c is by reference; a and b are inputs the handler cannot change for the caller.
		/// </summary>
		public void BeforeColEdit(short a, short b, ref short c) {
			if (this.m_BeforeColEditDelegate != null) {
				this.m_BeforeColEditDelegate(a, b, ref c);
				return;
			}
		}
		public void ColEdit(short a) {
			if (this.m_ColEditDelegate != null) {
				this.m_ColEditDelegate(a);
				return;
			}
		}
		public void ButtonClick(short a) {
			if (this.m_ButtonClickDelegate != null) {
				this.m_ButtonClickDelegate(a);
				return;
			}
		}
		public void OnAddNew() {
			if (this.m_OnAddNewDelegate != null) {
				this.m_OnAddNewDelegate();
				return;
			}
		}
		/// <summary>
		/// Being internal, the sink can only be created by code in this assembly. The null
		/// assignments equal the fields' default values, so a new sink forwards nothing until a
		/// delegate field is set.
		/// </summary>
		internal DBGridEvents_SinkHelper() {
			this.m_dwCookie = 0;
			this.m_ClickDelegate = null;
			this.m_DblClickDelegate = null;
			this.m_AfterColUpdateDelegate = null;
			this.m_AfterDeleteDelegate = null;
			this.m_AfterInsertDelegate = null;
			this.m_AfterUpdateDelegate = null;
			this.m_BeforeColUpdateDelegate = null;
			this.m_BeforeDeleteDelegate = null;
			this.m_BeforeInsertDelegate = null;
			this.m_BeforeUpdateDelegate = null;
			this.m_ColResizeDelegate = null;
			this.m_HeadClickDelegate = null;
			this.m_RowColChangeDelegate = null;
			this.m_RowResizeDelegate = null;
			this.m_ScrollDelegate = null;
			this.m_SelChangeDelegate = null;
			this.m_SplitChangeDelegate = null;
			this.m_MouseMoveDelegate = null;
			this.m_MouseDownDelegate = null;
			this.m_MouseUpDelegate = null;
			this.m_KeyUpDelegate = null;
			this.m_KeyDownDelegate = null;
			this.m_KeyPressDelegate = null;
			this.m_ChangeDelegate = null;
			this.m_UnboundGetRelativeBookmarkDelegate = null;
			this.m_UnboundReadDataDelegate = null;
			this.m_UnboundWriteDataDelegate = null;
			this.m_UnboundAddDataDelegate = null;
			this.m_UnboundDeleteRowDelegate = null;
			this.m_ErrorDelegate = null;
			this.m_AfterColEditDelegate = null;
			this.m_BeforeColEditDelegate = null;
			this.m_ColEditDelegate = null;
			this.m_ButtonClickDelegate = null;
			this.m_OnAddNewDelegate = null;
		}
	}
}

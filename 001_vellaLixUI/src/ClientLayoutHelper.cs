/*
 * Finds, saves and deletes the XML files that hold the client details LayoutControl arrangement,
 * all kept in a per-user folder built from the user files path and the current user ID.
 * GetLayoutFile chooses which file to load. When personal layouts are off it takes a local copy of
 * the shared practice layout; otherwise it uses the user's own file, seeding it from a
 * practice-type template if needed, and it returns an empty string when nothing exists. The save
 * and delete methods write or remove those same per-user paths, and SavePracticeLayoutToFileSystem
 * copies the local practice copy to the remote document path after archiving the previous one.
 * Other helpers return fixed caption lists for the current practice type and walk a control tree
 * to make editors, rich edit controls and grid views read-only.
 */
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Views.BandedGrid;
using DevExpress.XtraGrid.Views.Card;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Views.Layout;
using DevExpress.XtraLayout;
using DevExpress.XtraRichEdit;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

using System;
using System.Windows.Forms;

namespace vellaLix.UI
{
			internal static class ClientLayoutHelper
			{
						/// <summary>
						/// File name of the shared practice layout, looked up in the local document
						/// folder when loading and written to the remote document path when
						/// publishing.
						/// </summary>
						private const string STR_PracticeLayout = "PracticeClientDetailsLayout.xml";
						private const string STR_ClientDetailsLayoutxml = "ClientDetailsLayout.xml";
						private const string STR_ClientNewLayoutxml = "ClientNewLayout.xml";
						private const string STR_ClientNewDefaultLayoutxml = "ClientNewDefaultLayout.xml";
						/// <summary>
						/// Per-user working copy of the practice layout; it is what
						/// GetPracticeClientLayout hands back and what
						/// SavePracticeLayoutToFileSystem publishes.
						/// </summary>
						private const string STR_TmpPracticeLayoutxml = "tmpPracticeLayout.xml";
						private const int _consultMemoEditQty = 65;
						private const int _historyMemoEditQty = 80;
						private const int _consultCheckEditQty = 140;
						private const int _historyCheckEditQty = 115;
						private const int _consultSpinEditQty = 70;
						private const int _historySpinEditQty = 90;
						private const int _historyDateEditQty = 40;
						private const int _clientTextEditQty = 2;
						private const int _clientCheckEditQty = 5;
						private const int _clientDateEditQty = 2;
						private const string STR__CText = "CText";
						private const string STR__CNumeric = "CNumeric";
						private const string STR__SpinEdit = "SpinEdit";
						private const string STR__MemoEdit = "MemoEdit";
						private const string STR__CBool = "CBool";
						private const string STR__CheckEdit = "CheckEdit";
						/// <summary>
						/// Static initializers run once, on first use of the class, so the folder
						/// and the flag below keep the user and setting current at that moment.
						/// </summary>
						private static string _userDir = System.IO.Path.Combine(vellaLix.UI.My.MyApplication.MPS.UserFiles, Conversions.ToString(UI.My.MyApplication.CurrentUser.UserID));
						/// <summary>
						/// Zero means the practice layout is tried first; any other value goes
						/// straight to the personal layout.
						/// </summary>
						private static int _usePersonalLayout = vellaLix.UI.My.MyApplication.MPS.UsePersonalClientLayout;

						private static string DefaultClientLayout => System.IO.Path.Combine(_userDir, STR_ClientDetailsLayoutxml);

						public static string GetNewClientLayoutFile()
						{
									return System.IO.Path.Combine(_userDir, STR_ClientNewLayoutxml);
						}

						public static string GetDefaultNewClientLayoutFile()
						{
									return System.IO.Path.Combine(_userDir, STR_ClientNewDefaultLayoutxml);
						}

						/// <summary>
						/// The per-user folder is created first because the lookups that follow may
						/// copy files into it.
						/// </summary>
						public static string GetLayoutFile()
						{
									bool lPersonalLayoutFound = default;
									bool lPracticeClientLayoutFound = default;

									if (!My.MyProject.Computer.FileSystem.DirectoryExists(_userDir))
									{
												My.MyProject.Computer.FileSystem.CreateDirectory(_userDir);
									}

									if (_usePersonalLayout == 0)
									{
												string lPracItem = GetPracticeClientLayout(ref lPracticeClientLayoutFound);
												if (lPracticeClientLayoutFound)
												{
															return lPracItem;
												}
									}
									// Reached when personal layouts are on or no practice layout
									// exists; an empty result tells the caller there is no layout
									// file to restore.
									var lPersItem = GetPersonalClientLayout(ref lPersonalLayoutFound);
									if (lPersonalLayoutFound)
									{
												return lPersItem;
									}
									return string.Empty;
						}

						/// <summary>
						/// Uses the user's ClientDetailsLayout.xml if present. Otherwise it copies
						/// a template named after the practice type, e.g. PracticeType 3 gives
						/// Layout\ClientDetailsLayout3.xml under the user files path, and uses
						/// that. If neither exists, the flag stays false and an empty string is
						/// returned.
						/// </summary>
						private static string GetPersonalClientLayout(ref bool lPersonalLayoutFound)
						{
									lPersonalLayoutFound = false;
									try
									{
												if (My.MyProject.Computer.FileSystem.FileExists(DefaultClientLayout))
												{
															lPersonalLayoutFound = true;
															return DefaultClientLayout;
												}
												int lPracType = vellaLix.UI.My.MyApplication.MPS.PracticeType;
												string cTemplate = System.IO.Path.Combine(System.IO.Path.Combine(vellaLix.UI.My.MyApplication.MPS.UserFiles, "Layout"), "ClientDetailsLayout" + lPracType.ToString() + ".xml");
												if (My.MyProject.Computer.FileSystem.FileExists(cTemplate))
												{
															// No overwrite flag is needed because the target was
															// just found not to exist.
															System.IO.File.Copy(cTemplate, DefaultClientLayout);
															lPersonalLayoutFound = true;
															return DefaultClientLayout;
												}
									}
									catch (Exception exc)
									{
												XtraMessageBox.Show("Error getting Client Details Layout - Reverting to default layout", "Layout restoration error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
												// On failure the flag is still set to true, so
												// GetLayoutFile returns this empty string and does
												// not try anything further.
												lPersonalLayoutFound = true;
												return string.Empty;
									}

									return string.Empty;
						}

						/// <summary>
						/// Keeps tmpPracticeLayout.xml in sync with the practice file and returns
						/// its path. If only the practice file exists, it is copied in. If both
						/// exist, the file lengths are compared: for example, 2048 bytes locally
						/// against 2100 bytes shared differ, so the old copy is archived and
						/// replaced. Returns null with the flag false when neither file exists.
						/// </summary>
						private static string GetPracticeClientLayout(ref bool lPracticeClientLayoutFound)
						{
									lPracticeClientLayoutFound = false;

									string tmpPracticeLayout = System.IO.Path.Combine(_userDir, STR_TmpPracticeLayoutxml);

									string practiceLayoutToUse = System.IO.Path.Combine(My.MyApplication.MPS.LocalDocumentFolder, STR_PracticeLayout);

									if (My.MyProject.Computer.FileSystem.FileExists(tmpPracticeLayout))
									{
												if (My.MyProject.Computer.FileSystem.FileExists(practiceLayoutToUse))
												{
															// Only the byte length is compared, so a changed
															// practice file of the same size is not picked up.
															if (!My.MyProject.Computer.FileSystem.GetFileInfo(practiceLayoutToUse).Length.Equals(My.MyProject.Computer.FileSystem.GetFileInfo(tmpPracticeLayout).Length))
															{
																			// Archives the previous working copy as
																			// PracticeLayout_ followed by the current time in
																			// yyyyMMdd_hhmmss, so it is kept rather than
																			// overwritten.
																			System.IO.File.Move(tmpPracticeLayout, System.IO.Path.Combine(_userDir, "PracticeLayout_" + Strings.Format(DateAndTime.Now, "yyyyMMdd_hhmmss") + ".xml"));
																			System.IO.File.Copy(practiceLayoutToUse, tmpPracticeLayout, true);
															}
												}
												lPracticeClientLayoutFound = true;
												return tmpPracticeLayout;
									}
									else if (My.MyProject.Computer.FileSystem.FileExists(practiceLayoutToUse))
									{
												System.IO.File.Copy(practiceLayoutToUse, tmpPracticeLayout, true);
												lPracticeClientLayoutFound = true;
												return tmpPracticeLayout;
									}
									return null;
						}

						/// <summary>
						/// Points the customization form's save and restore dialogs at the per-user
						/// folder before resolving the file to load.
						/// </summary>
						public static string GetLayoutFile_ClientLayout(ref LayoutControl ClientLayout)
						{
									ClientLayout.OptionsCustomizationForm.DefaultRestoreDirectory = _userDir;
									ClientLayout.OptionsCustomizationForm.DefaultSaveDirectory = _userDir;
									return GetLayoutFile();
						}

						/// <summary>
						/// Always writes to the personal ClientDetailsLayout.xml path, whatever
						/// GetLayoutFile last returned, and always returns 0.
						/// </summary>
						public static int SaveLayout(ref LayoutControl ClientLayout)
						{
									ClientLayout.OptionsCustomizationForm.DefaultSaveDirectory = _userDir;
									ClientLayout.SaveLayoutToXml(DefaultClientLayout);
									return default;
						}

						/// <summary>
						/// Writes the layout for the new-client form to its own file and always
						/// returns 0.
						/// </summary>
						public static int SaveNewClientLayout(ref LayoutControl ClientLayout)
						{
									ClientLayout.OptionsCustomizationForm.DefaultSaveDirectory = _userDir;
									ClientLayout.SaveLayoutToXml(GetNewClientLayoutFile());
									return default;
						}

						/// <summary>
						/// Creates the folder if missing so that the existence check and delete run
						/// against a real path.
						/// </summary>
						public static void DeleteCurrentNewClientLayout()
						{
									if (!My.MyProject.Computer.FileSystem.DirectoryExists(_userDir))
									{
												My.MyProject.Computer.FileSystem.CreateDirectory(_userDir);
									}
									if (My.MyProject.Computer.FileSystem.FileExists(GetNewClientLayoutFile()))
									{
												My.MyProject.Computer.FileSystem.DeleteFile(GetNewClientLayoutFile());
									}
						}

						public static void DeleteCurrentLayout()
						{
									if (!My.MyProject.Computer.FileSystem.DirectoryExists(_userDir))
									{
												My.MyProject.Computer.FileSystem.CreateDirectory(_userDir);
									}
									if (My.MyProject.Computer.FileSystem.FileExists(DefaultClientLayout))
									{
												My.MyProject.Computer.FileSystem.DeleteFile(DefaultClientLayout);
									}
						}

						/// <summary>
						/// Replaces the personal layout with the given file, overwriting any
						/// existing one.
						/// </summary>
						public static void OverwriteLayoutFile(string FiletoUse)
						{
									My.MyProject.Computer.FileSystem.CopyFile(FiletoUse, DefaultClientLayout, true);
						}

						/// <summary>
						/// Practice types 1 to 3 get nine captions, type 5 gets the six
						/// body-measure captions only when PsychDietCalculations is set, and every
						/// other type gets an empty list.
						/// </summary>
						public static System.Collections.ArrayList NonRenamableControlList()
						{
									var controlsArray = new System.Collections.ArrayList();

									switch (UI.My.MyApplication.MPS.PracticeType)
									{
												case 1:
												case 2:
												case 3:
															var withArrayList = controlsArray;
															withArrayList.Add("Height");
															withArrayList.Add("Weight");
															withArrayList.Add("BMI");
															withArrayList.Add("Hip");
															withArrayList.Add("Waist");
															withArrayList.Add("Waist Hip Ratio");
															withArrayList.Add("Supplements");
															withArrayList.Add("Medications");
															withArrayList.Add("Medical Conditions");
															break;
												case 5:

															if (UI.My.MyApplication.MPS.PsychDietCalculations)
															{
																		var withArrayList1 = controlsArray;
																		withArrayList1.Add("Height");
																		withArrayList1.Add("Weight");
																		withArrayList1.Add("BMI");
																		withArrayList1.Add("Hip");
																		withArrayList1.Add("Waist");
																		withArrayList1.Add("Waist Hip Ratio");
															}
															break;
									}

									return controlsArray;
						}

						/// <summary>
						/// Returns BMI and Waist Hip Ratio for the same practice types and setting
						/// as NonRenamableControlList, and an empty list otherwise.
						/// </summary>
						public static System.Collections.ArrayList NonEditableControlList()
						{
									System.Collections.ArrayList controlsArray = new System.Collections.ArrayList();

									switch (UI.My.MyApplication.MPS.PracticeType)
									{
												case 1:
												case 2:
												case 3:
															var withArrayList = controlsArray;
															withArrayList.Add("BMI");
															withArrayList.Add("Waist Hip Ratio");
															break;
												case 5:
															if (UI.My.MyApplication.MPS.PsychDietCalculations)
															{
																		var withArrayList1 = controlsArray;
																		withArrayList1.Add("BMI");
																		withArrayList1.Add("Waist Hip Ratio");
															}
															break;
									}

									return controlsArray;
						}

						/// <summary>
						/// Publishes the working practice copy to the remote document path and
						/// returns the published path. If no working copy exists yet, it is seeded
						/// from the personal layout. Any exception, such as a missing personal
						/// layout, shows its message and returns an empty string.
						/// </summary>
						public static string SavePracticeLayoutToFileSystem()
						{
									var currentCursor = Cursor.Current;
									try
									{
												Cursor.Current = Cursors.WaitCursor;
												string tmpPracticeLayout = System.IO.Path.Combine(_userDir, STR_TmpPracticeLayoutxml);
												if (!My.MyProject.Computer.FileSystem.FileExists(tmpPracticeLayout))
												{
															My.MyProject.Computer.FileSystem.CopyFile(DefaultClientLayout, tmpPracticeLayout);
												}
												string destPracticeLayout = System.IO.Path.Combine(UI.My.MyApplication.MPS.RemoteDocumentPath, STR_PracticeLayout);
												if (My.MyProject.Computer.FileSystem.FileExists(destPracticeLayout))
												{
															// Any practice layout already published is renamed
															// with a timestamp first, so earlier versions remain
															// in the remote folder.
															System.IO.File.Move(destPracticeLayout, System.IO.Path.Combine(UI.My.MyApplication.MPS.RemoteDocumentPath, "PracticeLayout_" + Strings.Format(DateAndTime.Now, "yyyyMMdd_hhmmss") + ".xml"));
												}
												My.MyProject.Computer.FileSystem.CopyFile(tmpPracticeLayout, destPracticeLayout, true);
												return destPracticeLayout;
									}
									catch (Exception ex)
									{
												XtraMessageBox.Show(ex.Message, "Error saving Layout", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
												return "";
									}
									finally
									{
												// Restores the caller's cursor whether or not the
												// copy succeeded.
												Cursor.Current = currentCursor;
									}
						}

						/// <summary>
						/// Applies each read-only check to this control, then CheckOther recurses
						/// into every child, so the whole tree below c is handled depth-first.
						/// </summary>
						internal static void SetControlsReadonly(Control c)
						{
									CheckEditors(c);
									CheckRichEditControl(c);
									CheckGridControl(c);
									CheckOther(c);
						}

						/// <summary>
						/// Calls back into SetControlsReadonly for each child, which gives the
						/// mutual recursion that walks nested containers.
						/// </summary>
						private static void CheckOther(Control c)
						{
									foreach (Control ctlcontrol in c.Controls)
									{
												SetControlsReadonly(ctlcontrol);
									}
						}

						private static void CheckEditors(Control c)
						{
									if (c is BaseEdit)
									{
												((BaseEdit)c).Properties.ReadOnly = true;
									}
						}

						private static void CheckRichEditControl(Control c)
						{
									if (c is RichEditControl)
									{
												((RichEditControl)c).ReadOnly = true;
									}
						}

						/// <summary>
						/// Turns off editing on every view in the grid's ViewCollection, not just
						/// the main view.
						/// </summary>
						private static void CheckGridControl(Control c)
						{
									if (c is GridControl)
									{
												var grd = (GridControl)c;

												// With an empty ViewCollection, lLength is -1 and
												// the loop body never runs.
												int lLength = checked(grd.ViewCollection.Count - 1);
												for (int lControl = 0, loopTo = lLength; lControl <= loopTo; lControl = checked(lControl + 1))
												{
															var baseView = grd.ViewCollection[lControl];
															if (baseView is GridView)
															{
																		(baseView as GridView).OptionsBehavior.Editable = false;
															}
															else if (baseView is LayoutView)
															{
																		(baseView as LayoutView).OptionsBehavior.Editable = false;
															}
															else if (baseView is CardView)
															{
																		(baseView as CardView).OptionsBehavior.Editable = false;
															}
															else if (baseView is BandedGridView)
															{
																        (baseView as BandedGridView).OptionsBehavior.Editable = false;
															}
												}
									}
						}

						internal static void SetReadonly(LayoutControl layoutctl)
						{
							int r = 1;
							do
							{
								string.Concat(string.Format("{0}{1}", STR__CText, r), STR__MemoEdit);
								r = checked(r + 1);
							} while (r <= _consultMemoEditQty);
						}
			}
}

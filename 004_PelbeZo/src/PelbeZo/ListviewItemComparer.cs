/*
 * Sorts ListView rows by one column, comparing its sub-item text as plain strings, integers,
 * dates, or comma-grouped sizes ending in "KB". Setting Column to the clicked column reverses the
 * direction when the same column is clicked again. A ColumnModes array chooses the comparison for
 * each column and overrides Mode when Compare runs.
 */
using System;
using System.Collections;
using System.Windows.Forms;

namespace PelbeZo {
	public class ListViewItemComparer : IComparer {

		public enum ComparerMode
		{
			String,
			IntegerSize,
			Integer,
			DateTime
		}

		private int _column;		//項目の列
		private SortOrder _order;	//昇順降順
		private ComparerMode _mode;	//比較方法
		private ComparerMode[ ] _columnModes;

		//ソートする列を得たり、設定する
		public int Column {
			get {
				return _column;
			}
			set {
				// Setting the same column again swaps Ascending and Descending; for example,
				// setting 2 twice sorts column 2 descending. A new column keeps the current order,
				// and SortOrder.None is never flipped.
				if( _column == value ) {
					// 同じ値ならクリックされるたびにソート順を反対にする
					if( _order == SortOrder.Ascending ) {
						_order = SortOrder.Descending;
					} else if( _order == SortOrder.Descending ) {
						_order = SortOrder.Ascending;
					}
				}
				_column = value;
			}
		}

		//ソート順を得たり、設定する
		public SortOrder Order {
			get {
				return _order;
			}
			set {
				_order = value;
			}
		}

		//比較方法を得たり、設定する
		public ComparerMode Mode {
			get {
				return _mode;
			}
			set {
				_mode = value;
			}
		}

		//各列の比較方法を配列で設定する
		public ComparerMode[ ] ColumnModes {
			set {
				_columnModes = value;
			}
		}


		//デフォルトのコンストラクタ
		public ListViewItemComparer( int col, SortOrder ord, ComparerMode cmod ) {
			_column = col;
			_order = ord;
			_mode = cmod;
		}

		//デフォルトのコンストラクタ
		public ListViewItemComparer( ) {
			_column = 0;
			_order = SortOrder.Ascending;
			_mode = ComparerMode.String;
		}

		//xがyより小さいときはマイナスの数、大きいときはプラスの数、
		//同じときは0を返す
		public int Compare( object x, object y ) {
			int result = 0;
			ListViewItem itemx = (ListViewItem)x;
			ListViewItem itemy = (ListViewItem)y;

			//列ごとの比較方法の配列があり、
			//クリックされた列の比較方法が列ごとの比較方法の配列に含まれる場合は、
			//比較方法を切り替える
			if( _columnModes != null && _columnModes.Length > _column ) {
				// This assigns _mode itself, so Mode afterwards reads back the mode of the last
				// compared column. A column past the end of the array keeps whatever mode was last
				// in effect.
				_mode = _columnModes[_column];
			}


			//並び替えの方法に基づいて、xとyを比較する
			switch( _mode ) {
			case ComparerMode.String:
				//文字列とみなして比較する
				result = String.Compare(
					itemx.SubItems[_column].Text,
					itemy.SubItems[_column].Text );
				break;
			// Both cells must parse as Int32, otherwise Parse throws; this mode does not handle
			// empty cells.
			case ComparerMode.Integer:
				//整数とみなして比較する
				result =
					Int32.Parse( itemx.SubItems[_column].Text ) -
					Int32.Parse( itemy.SubItems[_column].Text );
				break;
			// DateTime.Parse reads the text using the current culture's date format.
			case ComparerMode.DateTime:
				//日付または時間とみなして比較する
				result = DateTime.Compare(
					DateTime.Parse( itemx.SubItems[_column].Text ),
					DateTime.Parse( itemy.SubItems[_column].Text ) );
				break;
			case ComparerMode.IntegerSize:
				//数値を文字列化した場合 文字列として比較では大きさが正しく比較できないため
				//一旦strをint化して、proj=0のサイズを0KBで上書きしてから、
				//再度、数値文字列化してからソートさせます
				if( String.IsNullOrEmpty( itemx.SubItems[_column].Text ) ) {
					itemx.SubItems[_column].Text = "0KB";
				}
				if( String.IsNullOrEmpty( itemy.SubItems[_column].Text ) ) {
					itemy.SubItems[_column].Text = "0KB";
				}
				string text;
				if( itemx.SubItems[_column].Text.Contains( "KB" ) ) {
					text = itemx.SubItems[_column].Text;
					itemx.SubItems[_column].Text = text.Replace( "KB", "" );
				}
				if( itemy.SubItems[_column].Text.Contains( "KB" ) ) {
					text = itemy.SubItems[_column].Text;
					itemy.SubItems[_column].Text = text.Replace( "KB", "" );
				}

				itemx.SubItems[_column].Text = itemx.SubItems[_column].Text.Replace( ",", "" );
				itemy.SubItems[_column].Text = itemy.SubItems[_column].Text.Replace( ",", "" );

				//整数とみなして比較する
				result =
				Int32.Parse( itemx.SubItems[_column].Text ) -
				Int32.Parse( itemy.SubItems[_column].Text );
				//再カンマ付き数値化
				if( itemx.SubItems[_column].Text == "0" ) {
					itemx.SubItems[_column].Text = "0KB";
				} else {
					// "#,0" regroups digits with the current culture's group separator before "KB"
					// is added back.
					itemx.SubItems[_column].Text = Int32.Parse( itemx.SubItems[_column].Text ).ToString( "#,0" ) + "KB";
				}
				if( itemy.SubItems[_column].Text == "0" ) {
					itemy.SubItems[_column].Text = "0KB";
				} else {
					itemy.SubItems[_column].Text = Int32.Parse( itemy.SubItems[_column].Text ).ToString( "#,0" ) + "KB";
				}
				break;
			}

			//降順の時は、値を反転させる
			if( _order == SortOrder.Descending ) {
				// Negating leaves ties at 0, so equal rows compare equal in either direction.
				result = -result;
			}

			return result;
		}
	}
}

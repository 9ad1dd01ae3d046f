using System;
using System.Windows.Forms;


namespace LanleNo.User_Classes
{
    /// <summary>
    /// The product table is held in parallel arrays: entry i of name, price and life describes the
    /// same product. All three arrays must keep PRODUCT_COUNT entries in the same order.
    /// </summary>
    public class FastChargeInfo
    {
        /// <summary>
        /// var: PRODUCT_COUNT
        /// 
        /// User defined constant representing the total number of products in this class
        /// </summary>
        public const int PRODUCT_COUNT = 9;

        /// <summary>
        /// var: name
        /// 
        /// Array of product names 
        /// </summary>
        private string[] name = 
            { "UniMAX 10",
              "TwinMAX 10",
              "UniMAX 15",
              "TwinMAX 15",
              "UniMAX 20",
              "TwinMAX 20",
              "UniMAX 30",
              "TwinMAX 30",
              "UniMAX 40"
            };

        /// <summary>
        /// var: price
        /// 
        /// Array of product prices
        /// </summary>
        private double[] price = new double[PRODUCT_COUNT];

        /// <summary>
        /// var: life
        /// 
        /// Array of product lifes in years
        /// </summary>
        private int[] life = 
            { 3, 3, 3, 3, 3, 3, 3, 3, 3 };

        /// <summary>
        /// func: FastChargeInfo
        /// 
        /// Default constructor.
        /// </summary>
        public FastChargeInfo()
        {
        }

        /// <summary>
        /// func: Names
        /// 
        /// Returns a string array of the product names used in this class.
        /// </summary>
        public string[] Names()
        {
            // This returns the internal array itself, so a caller that changes an entry changes it
            // for this instance as well.
            return name;
        }
    }
}

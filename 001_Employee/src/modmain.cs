/*
 * Main builds two Division objects and shows each in a message box. The first is filled entirely
 * through properties, and the second takes its names from the constructor. Because numbers follow
 * construction order, d gets 1 and d2 gets 2. d is shown without any check, while d2 is shown only
 * when its Serialize check passes.
 */
using System;
using Microsoft.VisualBasic;
using Division = Employee.CompanyDivision.Division;

namespace Employee
{
    public sealed class modmain
    {
        /// <summary>
        /// Windows Forms expects the main thread to run in a single-threaded apartment, which this
        /// attribute sets up for the message box.
        /// </summary>
        [STAThread]
        public static void Main()
        {
            // Create a couple instances
            Division d = new Division();
            Division d2 = new Division("Alice", "Sample");

            // Populate member variables
            d.FirstName = "Bob";
            d.LastName = "Example";
            d.CompanyDivision = "MIS";
            d.MonthsInDivision = 18;

            // This display does not depend on Serialize.
            showEmployee(ref d);

            d2.CompanyDivision = "Administration";
            d2.MonthsInDivision = 7;

            
            if (d2 is Division)
            {
                // This passes because both names are set, "Administration" is non-empty and the
                // month count of 7 is non-zero.
                if (d2.Serialize())
                {
                    showEmployee(ref d2);
                }
            }
        }

        /// <summary>
        /// The parameter is passed by ref, but the method only reads properties and never replaces
        /// the reference.
        /// </summary>
        static void showEmployee(ref Division currentEmployee)
        {
            string msg;
            // display the information
            msg = "Employee Name: " + currentEmployee.FirstName + " " + currentEmployee.LastName + "\r\n";
            msg = msg + "Employee Division: " + currentEmployee.CompanyDivision + "\r\n";
            msg = msg + "Employee Months: " + currentEmployee.MonthsInDivision + "\r\n";
            msg = msg + "Employee Number: " + currentEmployee.EmployeeNumber + "\r\n";
            System.Windows.Forms.MessageBox.Show(msg, "Employee Scanner", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information);
        }
    }
}

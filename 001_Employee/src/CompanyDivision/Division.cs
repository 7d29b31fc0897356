/*
 * Division extends Employee with a division name and a count of months spent in it, both starting
 * empty or zero whichever constructor runs. Its Serialize override passes only when both new
 * fields are set and the base name check also passes.
 */
using Microsoft.VisualBasic;

namespace Employee.CompanyDivision
{
    public class Division : employees.Employee
    {
        // Private member variables
        private string m_sDivision;
        private int m_iMonthsInDivision;

        // Basic parameterless constructor
        public Division()
        {
            m_sDivision = "";
            m_iMonthsInDivision = 0;
        }

        // Parameterized constructor
        public Division(string fName, string lName) : base(fName, lName)
        {
            // The base constructor has already stored the names and assigned the employee number
            // before these defaults are set.
            m_sDivision = "";
            m_iMonthsInDivision = 0;
        }

        public override bool Serialize()
        {
            // The division checks run first and short-circuit, so base.Serialize runs only when
            // they pass. A month count of 0 fails even with both names set, while a negative count
            // passes.
            if ((!string.IsNullOrEmpty(m_sDivision) && m_iMonthsInDivision != 0) && base.Serialize())
            {
                return true;
            }
            else
            {
                return false;
            }
        }

        public string CompanyDivision
        {

            get
            {
                return m_sDivision;
            }
            set
            {
                m_sDivision = value;
            }
        }
        public int MonthsInDivision
        {
            get
            {
                return m_iMonthsInDivision;
            }
            set
            {
                m_iMonthsInDivision = value;
            }
        }
    }
}

/*
 * Holds a fixed catalog of charger models and looks them up by name. The PritatorModels
 * constructor builds each ChargerDefinition with one output from its constructor and more outputs
 * through AddVoltage, then sets a graph color and appends it to Chargers. A ChargerDefinition
 * keeps a list of VoltageCapacity pairs, and MaxAmps reads the current for one voltage from that
 * list, returning -1 when the voltage is absent.
 */
using System;
using System.Collections.Generic;
using System.Drawing;

namespace LanleNo.PritatorChargers
{
    public class PritatorModels
    {
        /// <summary>
        /// Catalog in the order the constructor adds entries; public and mutable, so callers can
        /// add or remove models after construction.
        /// </summary>
        public List<ChargerDefinition> Chargers = new List<ChargerDefinition>();
        
        public PritatorModels()
        {
            // Models ending in Y take 480 input and those ending in C take 600, with matching
            // outputs; for example DR3-15-1Y ends up with outputs 24→260, 36→260 and 48→250.
            ChargerDefinition Model = new ChargerDefinition("DR3-10-1Y", 480, 24, 180);
            Model.AddVoltage(36, 180);

            Model.AddVoltage(48, 180);
            Model.graphColor = Color.Gray;
            Chargers.Add(Model);

            Model = new ChargerDefinition("DR3-10-1C", 600, 24, 180);
            Model.AddVoltage(36, 180);
            Model.AddVoltage(48, 180);
            Model.graphColor = Color.Gray;
            Chargers.Add(Model);

            Model = new ChargerDefinition("DR3-15-1Y", 480, 24, 260);
            Model.AddVoltage(36, 260);
            Model.AddVoltage(48, 250);
            Model.graphColor = Color.Green;
            Chargers.Add(Model);

            Model = new ChargerDefinition("DR3-15-1C", 600, 24, 260);
            Model.AddVoltage(36, 260);
            Model.AddVoltage(48, 250);
            Model.graphColor = Color.Green;
            Chargers.Add(Model);

            Model = new ChargerDefinition("DR3-20-1Y", 480, 24, 350);
            Model.AddVoltage(36, 350);
            Model.AddVoltage(48, 350);
            Model.graphColor = Color.Blue;
            Chargers.Add(Model);

            Model = new ChargerDefinition("DR3-20-1C", 600, 24, 350);
            Model.AddVoltage(36, 350);
            Model.AddVoltage(48, 350);
            Model.graphColor = Color.Blue;
            Chargers.Add(Model);

            Model = new ChargerDefinition("DR3-20-2Y", 480, 48, 230);
            Model.AddVoltage(72, 210);
            Model.AddVoltage(80, 210);
            Model.graphColor = Color.Orange;
            Chargers.Add(Model);

            Model = new ChargerDefinition("DR3-20-2C", 600, 48, 230);
            Model.AddVoltage(72, 210);
            Model.AddVoltage(80, 210);
            Model.graphColor = Color.Orange;
            Chargers.Add(Model);

            Model = new ChargerDefinition("DR3-30-1Y", 480, 24, 500);
            Model.AddVoltage(36, 500);
            Model.AddVoltage(48, 500);
            Model.graphColor = Color.Purple;
            Chargers.Add(Model);

            Model = new ChargerDefinition("DR3-30-1C", 600, 24, 500);
            Model.AddVoltage(36, 500);
            Model.AddVoltage(48, 500);
            Model.graphColor = Color.Purple;
            Chargers.Add(Model);

            Model = new ChargerDefinition("DR3-30-2Y", 480, 48, 320);
            Model.AddVoltage(72, 310);
            Model.AddVoltage(80, 310);
            Model.graphColor = Color.Brown;
            Chargers.Add(Model);
        }

        /// <summary>
        /// Returns the first model whose Name equals nm exactly (ordinal, case-sensitive), or null
        /// when none matches, since List.Find yields the default for a reference type.
        /// </summary>
        public ChargerDefinition Find(string nm)
        {
            ChargerDefinition Model = null;

            try
            {
                Model = Chargers.Find(r => r.Name == nm);
            }
            catch(Exception ex)
            {
                Model = null;
            }

            return Model;
        }
    }

    public class ChargerDefinition
    {
        private string _name;
        private int _inputV;
        private bool _isStandardRate;
        private Color _graphColor;
        
        public List<VoltageCapacity> Outputs = new List<VoltageCapacity>();
        public string Name { get { return _name; } set { _name = value; } }
        public int InputV { get { return _inputV; } set { _inputV = value; } }
        public bool IsStandardRate { get { return _isStandardRate; } set { _isStandardRate = value; } }
        public Color graphColor { get { return _graphColor; } set { _graphColor = value; } }
        /// <summary>
        /// Each read creates a new SolidBrush from graphColor; the caller owns it and should
        /// dispose it, as it wraps a GDI+ object.
        /// </summary>
        public Brush graphBrush
        {
            get
            {
                SolidBrush b = new SolidBrush(graphColor);
                return b;
            }
        }

        /// <summary>
        /// Seeds Outputs with the first voltage and its current and marks the model as not
        /// standard-rate; the second overload takes that flag explicitly.
        /// </summary>
        public ChargerDefinition(string nm, int iV, int v, int maxC)
        {
            Name = nm;
            InputV = iV;
            Outputs.Add(new VoltageCapacity(v, maxC));
            IsStandardRate = false;
        }

        public ChargerDefinition(string nm, int iV, int v, int maxC, bool stdRate)
        {
            Name = nm;
            InputV = iV;
            Outputs.Add(new VoltageCapacity(v, maxC));
            IsStandardRate = stdRate;
        }

        /// <summary>
        /// Add a voltage & current to list
        /// </summary>
        /// <param name="v">voltage</param>
        /// <param name="maxC">maximum current for this voltage</param>
        public void AddVoltage(int v, int maxC)
        {
            VoltageCapacity vc;
            
            // Voltage acts as a key: an existing entry has its current overwritten in place, so
            // AddVoltage(24, 300) on DR3-15-1Y changes 260 to 300 instead of adding a second 24
            // entry.
            vc = Outputs.Find(x => x.Voltage == v);
            
            if (vc == null)
                Outputs.Add(new VoltageCapacity(v, maxC));
            else
                vc.MaxCurrent = maxC;
        }

        /// <summary>
        /// Looks up the current for voltage V. When V is absent, Find returns null, reading
        /// MaxCurrent throws, and the catch turns that into -1; for example, DR3-20-2Y gives 230
        /// for 48 and -1 for 24.
        /// </summary>
        public int MaxAmps(int V)
        {
            int retVal = -1;

            try
            {
                retVal = Outputs.Find(bv => bv.Voltage == V).MaxCurrent;
            }
            catch (Exception ex)
            {
                retVal = -1;
            }

            return retVal;
        }
    }

    /// <summary>
    /// Mutable pair of an output voltage and its maximum current; AddVoltage relies on changing
    /// MaxCurrent on the stored instance.
    /// </summary>
    public class VoltageCapacity
    {
        int _V;
        int _MaxC;

        public int Voltage { get { return _V; } set { _V = value; } }
        public int MaxCurrent { get { return _MaxC; } set { _MaxC = value; } }

        public VoltageCapacity(int v, int maxC)
        {
            Voltage = v;
            MaxCurrent = maxC;
        }
    }
}
